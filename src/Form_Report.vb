' Shows an embedded RDLC report in ReportViewer1 and feeds it parameters taken from the public
' fields mName, mOpe and mData. When the viewer loads, it picks a layout by language, then
' COMP_Report picks a builder, and the COMP builder just calls the plain one. The plain builder
' finds an image location, turns each mData cell it uses into a named parameter, and applies them
' all before refreshing.
Imports Microsoft.Reporting.WinForms
Imports FenveVik.Module1

Public Class Form_Report
    Public mName As String
    Public mHand As String
    Public mOpe As String
    ''' <summary>
    ''' Read from index 1: the row (1 to 5) becomes the parameter name suffix and columns 1 to 15
    ''' are the fields, so row 0 and columns 0 and 16 are not read here.
    ''' </summary>
    Public mData(5, 16) As String
    Private Sub Form_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        mData = Nothing
    End Sub

    Private Sub ReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportViewer1.Load
        ' Language 0 loads Report1.rdlc and any other value loads Report1_en.rdlc; whichever
        ' layout is chosen has to declare every parameter name built below.
        If Torveno_INI.INI_Language = 0 Then
            ReportViewer1.LocalReport.ReportEmbeddedResource = "FenveVik.Report1.rdlc"
        Else
            ReportViewer1.LocalReport.ReportEmbeddedResource = "FenveVik.Report1_en.rdlc"
        End If

        ReportViewer1.LocalReport.EnableExternalImages = True
        If COMP_Report Then
            Call Report_With_Comp()
        Else
            Call Report_without_COMP()
        End If
        ReportViewer1.RefreshReport()

    End Sub
    Private Sub Report_With_Comp()

        Call Report_without_COMP()

    End Sub
    Private Sub Report_without_COMP()
        Dim i As Integer
        Dim n As String
        Dim imageRoot As String
        Dim wk_p As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        Dim pDIR As String

        ' If GetOS returns 1 and a wwwroot folder exists, the image is served by the local web
        ' server; otherwise it is read as a file under INI_DataPath.
        If GetOS() = 1 Then
            pDIR = "C:\inetpub\wwwroot" & "\"
            If Dir(pDIR, FileAttribute.Directory) <> "" Then
                imageRoot = "http://localhost/"
            Else
                imageRoot = "file:///" & Torveno_INI.INI_DataPath & "\"
            End If
        Else
            imageRoot = "file:///" & Torveno_INI.INI_DataPath & "\"
        End If


        With wk_p

            .Add(New ReportParameter("p_Name", mName))
            .Add(New ReportParameter("p_OpeDate", mOpe))

            ' Example: i = 2 adds p_TestDate2 from mData(2,1) through p_h2 from mData(2,15), so
            ' five passes give 75 parameters besides the name, date and image ones.
            For i = 1 To 5
                n = "p_TestDate" & i
                .Add(New ReportParameter(n, mData(i, 1)))
                n = "p_TestMonth" & i
                .Add(New ReportParameter(n, mData(i, 2)))
                n = "p_1" & i
                .Add(New ReportParameter(n, mData(i, 3)))
                n = "p_2" & i
                .Add(New ReportParameter(n, mData(i, 4)))
                n = "p_3" & i
                .Add(New ReportParameter(n, mData(i, 5)))
                n = "p_4" & i
                .Add(New ReportParameter(n, mData(i, 6)))
                n = "p_S1" & i
                .Add(New ReportParameter(n, mData(i, 7)))
                n = "p_5" & i
                .Add(New ReportParameter(n, mData(i, 8)))
                n = "p_6" & i
                .Add(New ReportParameter(n, mData(i, 9)))
                n = "p_S2" & i
                .Add(New ReportParameter(n, mData(i, 10)))
                n = "p_7" & i
                .Add(New ReportParameter(n, mData(i, 11)))
                n = "p_8" & i
                .Add(New ReportParameter(n, mData(i, 12)))
                n = "p_S3" & i
                .Add(New ReportParameter(n, mData(i, 13)))
                n = "p_SALL" & i
                .Add(New ReportParameter(n, mData(i, 14)))
                n = "p_h" & i
                .Add(New ReportParameter(n, mData(i, 15)))
            Next
            If imageRoot <> "" Then
                .Add(New ReportParameter("p_ImagePath", imageRoot & "Torveno_test.png"))
            Else
                .Add(New ReportParameter("p_ImagePath", ""))
            End If
        End With

        With ReportViewer1
            .LocalReport.EnableExternalImages = True
            .LocalReport.SetParameters(wk_p)
            .SetDisplayMode(DisplayMode.PrintLayout)

            .RefreshReport()
        End With
        ReportViewer1.RefreshReport()
    End Sub
End Class
