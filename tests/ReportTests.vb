''' <summary>Report: the patient's five newest tests with the graph, through Form_Main's Report button.</summary>
Public Class ReportTests
    ''' <summary>
    ''' Clicks the main form's Report button and returns the viewer of the report form; Single fails
    ''' the test unless exactly one Form_Report is open.
    ''' </summary>
    Private Shared Function ShowReport(main As Form_Main) As Microsoft.Reporting.WinForms.ReportViewer
        main.Show_Report.PerformClick()
        UI.Pump(50)
        Return Application.OpenForms.OfType(Of Form_Report)().Single().ReportViewer1
    End Function

    ''' <summary>
    ''' Searches all nested children, so the test fails if the named field is missing or appears
    ''' more than once.
    ''' </summary>
    Private Shared Function Shown(viewer As Control, name As String) As String
        Return viewer.Controls.Find(name, True).Single().Text
    End Function

    <Fact>
    Public Sub Report_ShowsThePatientsTestsNewestFirstWithTheGraph()
        Using root As New DataRoot()
            ' Tests are added in April, June, May order, so the date assertions check sorting by
            ' date rather than insertion order.
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            root.AddTest("G-P-001", "T2", "2026/06/10", 5, changes:="Itami_01 = 3, Itami_02 = 3")
            root.AddTest("G-P-001", "T3", "2026/05/10", 4)
            Dim main As Form_Main = UI.Start()

            Dim viewer As Control = ShowReport(main)

            Assert.Equal("Sato", Shown(viewer, "Name"))
            Assert.Equal(main.TextBox_PatInfo5.Text, Shown(viewer, "OpeDate"))
            ' Only three tests exist, so the fourth date slot is expected to be empty.
            Assert.Equal({Format(#2026-06-10#, "yy/MM/dd"), Format(#2026-05-10#, "yy/MM/dd"), Format(#2026-04-10#, "yy/MM/dd"), ""},
                         {Shown(viewer, "p_TestDate1"), Shown(viewer, "p_TestDate2"), Shown(viewer, "p_TestDate3"), Shown(viewer, "p_TestDate4")})
            ' The last AddTest argument is what each month field shows, in the same newest-first
            ' order as the dates.
            Assert.Equal({"5", "4", "3"}, {Shown(viewer, "p_TestMonth1"), Shown(viewer, "p_TestMonth2"), Shown(viewer, "p_TestMonth3")})
            Dim side As String = FenveVik.My.Resources.Report_Side1
            Assert.Equal({side & "1.75", side & "2.75"}, {Shown(viewer, "p_SALL1"), Shown(viewer, "p_SALL2")})
            Assert.Equal(FenveVik.My.Resources.Report_Right, Shown(viewer, "p_h1"))
            ' Showing the report also writes the graph image into the data folder.
            Assert.True(File.Exists(Path.Combine(root.DataPath, "Torveno_test.png")))
            Dim graph As PictureBox = CType(viewer.Controls.Find("Graph", True).Single(), PictureBox)
            Assert.Equal(main.PictureBox_G1.Image.Size, graph.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub Report_OfSixTests_ShowsOnlyTheFiveNewest()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2025-12-10#)
            ' Months are added shuffled; dates become 2026/03/10, 2026/01/10 and so on.
            For Each m As Integer In {3, 1, 6, 2, 5, 4}
                root.AddTest("G-P-001", "T" & m, "2026/0" & m & "/10", m)
            Next
            Dim main As Form_Main = UI.Start()

            Dim viewer As Control = ShowReport(main)

            ' January, the oldest of six, is dropped, so months 6 down to 2 remain.
            Assert.Equal({"6", "5", "4", "3", "2"}, Enumerable.Range(1, 5).Select(Function(i) Shown(viewer, "p_TestMonth" & i)).ToArray())
            Assert.Equal(Format(#2026-02-10#, "yy/MM/dd"), Shown(viewer, "p_TestDate5"))
        End Using
    End Sub
End Class
