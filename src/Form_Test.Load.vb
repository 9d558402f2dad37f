' The load handler prepares a test-entry form either for a new test or for editing a stored one,
' and the close handler discards it after confirmation. SetCombo runs first in both cases, so the
' option lists exist before any stored index is applied. In edit mode the handler reads one row
' from the data table into the controls and shows the replay button only if the stored video file
' is still on disk. In new mode it defaults the date and month count and DisableButton locks the
' scoring controls. The handler sets mShow to True when it starts and back to False as its last
' step.
Option Strict Off
Option Explicit On

Imports System.IO
Partial Public Class Form_Test
    Inherits System.Windows.Forms.Form

    Private Sub Form_Test_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strBuf As String
        Dim lMonths As Long

        mShow = True
        ' Cleared so a new test has no replay file; edit mode overwrites it from the row's
        ' AVIFileName.
        mBackAVIName = ""
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        SetFormStr()

        ' Video flags are reset on every load, so the form always opens with the camera closed and
        ' no capture running.
        mVideoStart = False
        mCamraOpen = False
        mCapture = False

        ' New_OR_Edit set to True takes the new-test path; False loads an existing test for the
        ' current patient.
        If New_OR_Edit Then
            strBuf = My.Resources.Test_Title_New
            ' SetCombo also empties TextBox_Test02 and TextBox_Test03, so the date below must be
            ' written after this call.
            SetCombo()
            TextBox_Test02.Text = Format(Now, "yyyy/MM/dd")
            ' DateDiff by month counts calendar month boundaries crossed, not elapsed days: the
            ' last day of one month to the first of the next gives 1. Passing the date through the
            ' formatted text drops the time of day. An mOpeDate later than today gives a negative
            ' count.
            lMonths = DateDiff(DateInterval.Month, mOpeDate, CDate(TextBox_Test02.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            TextBox2.Text = CStr(lMonths)
            ' A new test starts with its scoring controls locked and no replay button, since
            ' nothing has been recorded yet.
            DisableButton()
            Button3.Visible = False
        Else
            strBuf = My.Resources.Test_Title_ReNew
            SetCombo()
            With RsData
                Try
                    ' Single quotes in both IDs are doubled so they cannot end the SQL literal.
                    ' The fields below are read at the recordset's first position, so only the
                    ' first matching row is used.
                    .Open("[data] where [GlobalID]='" & Replace(CurrentPatient.GlobalID, "'", "''") & "' and [Test_ID]='" & Replace(CurrentData.TestID, "'", "''") & "'", DB_Torveno, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' Stored integers are used directly as list indexes, so each must lie within
                    ' the list SetCombo built. For example, Test_Hand must be 0 or 1, and
                    ' Test_Side must be 0 to 2. A value outside that range throws, and the Finally
                    ' below still runs.
                    ComboBox_Test01.SelectedIndex = .Fields("Test_Hand").Value
                    ComboBox_Test04.SelectedIndex = .Fields("Test_Side").Value
                    TextBox2.Text = .Fields("month").Value
                    TextBox_Test02.Text = .Fields("TestDate").Value
                    TextBox_Test03.Text = .Fields("Test_Person").Value
                    mBackAVIName = CheckNULL(.Fields("AVIFileName").Value)

                    ' The replay button appears only when a file name is stored and Dir finds that
                    ' file. Otherwise the button stays hidden and the player is not loaded.
                    If Dir(mBackAVIName) <> "" And mBackAVIName <> "" Then
                        DsVideoPlayer1.FileName = mBackAVIName
                        Button3.Visible = True
                    Else
                        Button3.Visible = False
                    End If

                    ' The Semes lists were filled in reverse, so a stored index i shows
                    ' SEMES_STR(5 - i). For example, SMS_01 = 2 displays SEMES_STR(3). S2PD
                    ' columns work the same way with S2PD_STR(3 - i).
                    ComboBox_Semes01.SelectedIndex = .Fields("SMS_01").Value
                    ComboBox_Semes02.SelectedIndex = .Fields("SMS_02").Value
                    ComboBox_Semes03.SelectedIndex = .Fields("SMS_03").Value
                    ComboBox_Semes04.SelectedIndex = .Fields("SMS_04").Value
                    ComboBox_Semes05.SelectedIndex = .Fields("SMS_05").Value
                    ComboBox_Semes06.SelectedIndex = .Fields("SMS_06").Value
                    ComboBox_S2PD01.SelectedIndex = .Fields("S2PD_01").Value
                    ComboBox_S2PD02.SelectedIndex = .Fields("S2PD_02").Value
                    CheckBox1.Checked = .Fields("STI_01").Value
                    CheckBox2.Checked = .Fields("STI_02").Value
                    CheckBox3.Checked = .Fields("STI_03").Value
                    CheckBox4.Checked = .Fields("STI_04").Value
                    CheckBox5.Checked = .Fields("STI_05").Value
                    CheckBox6.Checked = .Fields("STI_06").Value
                    CheckBox7.Checked = .Fields("STI_07").Value
                    CheckBox8.Checked = .Fields("STI_08").Value
                    CheckBox9.Checked = .Fields("STI_09").Value
                    CheckBox10.Checked = .Fields("STI_10").Value
                    CheckBox11.Checked = .Fields("STI_11").Value
                    CheckBox12.Checked = .Fields("STI_12").Value
                    CheckBox13.Checked = .Fields("STI_13").Value
                    CheckBox14.Checked = .Fields("STI_14").Value
                    CheckBox15.Checked = .Fields("STI_15").Value
                    CheckBox16.Checked = .Fields("STI_16").Value
                    CheckBox17.Checked = .Fields("STI_17").Value
                    CheckBox18.Checked = .Fields("STI_18").Value
                    CheckBox20.Checked = .Fields("STI_20").Value
                    CheckBox21.Checked = .Fields("STI_21").Value
                    CheckBox22.Checked = .Fields("STI_22").Value
                    CheckBox23.Checked = .Fields("STI_23").Value
                    CheckBox24.Checked = .Fields("STI_24").Value
                    CheckBox25.Checked = .Fields("STI_25").Value
                    CheckBox26.Checked = .Fields("STI_26").Value
                    CheckBox27.Checked = .Fields("STI_27").Value
                    CheckBox28.Checked = .Fields("STI_28").Value
                    CheckBox29.Checked = .Fields("STI_29").Value
                    CheckBox30.Checked = .Fields("STI_30").Value
                    CheckBox31.Checked = .Fields("STI_31").Value
                    CheckBox32.Checked = .Fields("STI_32").Value
                    CheckBox33.Checked = .Fields("STI_33").Value
                    CheckBox34.Checked = .Fields("STI_34").Value
                    CheckBox35.Checked = .Fields("STI_35").Value
                    CheckBox36.Checked = .Fields("STI_36").Value
                    CheckBox37.Checked = .Fields("STI_37").Value
                    ' Solo lists hold "4" down to "0", so index i shows 4 - i. The MMT lists hold
                    ' "5" down to "0", so index i shows 5 - i.
                    ComboBox_solo01.SelectedIndex = .Fields("SLM_01").Value
                    ComboBox_solo02.SelectedIndex = .Fields("SLM_02").Value
                    ComboBox_solo03.SelectedIndex = .Fields("SLM_03").Value
                    ComboBox_MMT01.SelectedIndex = .Fields("MMT_01").Value
                    ComboBox_MMT02.SelectedIndex = .Fields("MMT_02").Value
                    ComboBox_MMT03.SelectedIndex = .Fields("MMT_03").Value
                    ComboBox_MMT04.SelectedIndex = .Fields("MMT_04").Value
                    ' Grip values are set through Text rather than SelectedIndex and skipped when
                    ' DBNull, so a missing value leaves the box blank. A value of "0" to "50"
                    ' matches a list item.
                    If Not IsDBNull(.Fields("JMR_01").Value) Then ComboBox_Jamar01.Text = .Fields("JMR_01").Value
                    If Not IsDBNull(.Fields("JMR_02").Value) Then ComboBox_Jamar02.Text = .Fields("JMR_02").Value
                    If Not IsDBNull(.Fields("JMR_03").Value) Then ComboBox_Jamar03.Text = .Fields("JMR_03").Value
                    If Not IsDBNull(.Fields("JMR_04").Value) Then ComboBox_Jamar04.Text = .Fields("JMR_04").Value
                    If Not IsDBNull(.Fields("JMR_05").Value) Then ComboBox_Jamar05.Text = .Fields("JMR_05").Value
                    If Not IsDBNull(.Fields("JMR_06").Value) Then ComboBox_Jamar06.Text = .Fields("JMR_06").Value
                    ' Itami lists are in forward order, so index i shows ITAMI_STR(i) unchanged.
                    ComboBox_Itami01.SelectedIndex = .Fields("Itami_01").Value
                    ComboBox_Itami02.SelectedIndex = .Fields("Itami_02").Value
                    .MoveLast()
                    .Close()
                Finally
                    ' A row that cannot be shown still releases the recordset.
                    ReleaseRecordset(RsData)
                End Try
            End With
        End If

        ' The header combines the title chosen above (new or re-edit) with the current patient's
        ' name and ID.
        Label2.Text = strBuf & "     " & My.Resources.PatientListItem3 & ":" & CurrentPatient.PatientName &
                    " (" & My.Resources.PatientListItem2 & "=" & CurrentPatient.PatientID & ")"
        Cursor = System.Windows.Forms.Cursors.Default
        mShow = False

    End Sub

    ''' <summary>
    ''' Empties and rebuilds every option list and clears the date and person boxes. It must run
    ''' before any SelectedIndex is assigned, or those assignments fall outside the empty lists.
    ''' </summary>
    Private Sub SetCombo()

        ComboBox_Test01.Items.Clear()
        TextBox_Test02.Text = ""
        TextBox_Test03.Text = ""
        ComboBox_Test04.Items.Clear()

        ComboBox_Semes01.Items.Clear()
        ComboBox_Semes02.Items.Clear()
        ComboBox_Semes03.Items.Clear()
        ComboBox_S2PD01.Items.Clear()
        ComboBox_S2PD02.Items.Clear()

        ComboBox_solo01.Items.Clear()
        ComboBox_solo02.Items.Clear()
        ComboBox_solo03.Items.Clear()

        ComboBox_MMT01.Items.Clear()
        ComboBox_MMT02.Items.Clear()
        ComboBox_MMT03.Items.Clear()
        ComboBox_MMT04.Items.Clear()

        ComboBox_Jamar01.Items.Clear()
        ComboBox_Jamar02.Items.Clear()
        ComboBox_Jamar03.Items.Clear()
        ComboBox_Jamar04.Items.Clear()
        ComboBox_Jamar05.Items.Clear()
        ComboBox_Jamar06.Items.Clear()
        ComboBox_Itami01.Items.Clear()
        ComboBox_Itami02.Items.Clear()

        ' Hand has two entries (indexes 0 and 1) and Side has three (0 to 2), matching the stored
        ' Test_Hand and Test_Side values.
        ComboBox_Test01.Items.Add(Hand_STR(0))
        ComboBox_Test01.Items.Add(Hand_STR(1))

        ComboBox_Test04.Items.Add(Side_Str(0))
        ComboBox_Test04.Items.Add(Side_Str(1))
        ComboBox_Test04.Items.Add(Side_Str(2))

        Dim buf(5) As String
        Dim I As Integer

        '        Semes
        I = 0
        For II As Integer = 5 To 0 Step -1
            buf(I) = SEMES_STR(II)
            I += 1
        Next
        ' One array feeds all six Semes boxes, so they share the same order and index meaning.
        ComboBox_Semes01.Items.AddRange(buf)
        ComboBox_Semes02.Items.AddRange(buf)
        ComboBox_Semes03.Items.AddRange(buf)
        ComboBox_Semes04.Items.AddRange(buf)
        ComboBox_Semes05.Items.AddRange(buf)
        ComboBox_Semes06.Items.AddRange(buf)


        Dim buf2(3) As String

        ' S2PD/BBT01
        I = 0
        ' Same reversal over four entries: buf2(0) = S2PD_STR(3) through buf2(3) = S2PD_STR(0).
        For II As Integer = 3 To 0 Step -1
            buf2(I) = S2PD_STR(II)
            I += 1
        Next
        ComboBox_S2PD01.Items.AddRange(buf2)
        ComboBox_S2PD02.Items.AddRange(buf2)

        Dim buf3(4) As String

        ' Solo
        I = 0
        ' Produces "4","3","2","1","0", so the highest score is the first item.
        For II As Integer = 4 To 0 Step -1
            buf3(I) = CStr(II)
            I += 1
        Next
        ComboBox_solo01.Items.AddRange(buf3)
        ComboBox_solo02.Items.AddRange(buf3)
        ComboBox_solo03.Items.AddRange(buf3)

        Dim buf4(5) As String

        '        BT-MMT
        I = 0
        ' Produces "5" down to "0" for the four MMT boxes.
        For II As Integer = 5 To 0 Step -1
            buf4(I) = CStr(II)
            I += 1
        Next
        ComboBox_MMT01.Items.AddRange(buf4)
        ComboBox_MMT02.Items.AddRange(buf4)
        ComboBox_MMT03.Items.AddRange(buf4)
        ComboBox_MMT04.Items.AddRange(buf4)

        ' 51 entries, "0" through "50", in ascending order, so index and displayed number are
        ' equal.
        Dim buf5(50) As String

        '        Jamar
        For II As Integer = 0 To 50
            buf5(II) = CStr(II)
        Next
        ComboBox_Jamar01.Items.AddRange(buf5)
        ComboBox_Jamar02.Items.AddRange(buf5)
        ComboBox_Jamar03.Items.AddRange(buf5)
        ComboBox_Jamar04.Items.AddRange(buf5)
        ComboBox_Jamar05.Items.AddRange(buf5)
        ComboBox_Jamar06.Items.AddRange(buf5)

        Dim buf6(3) As String

        '        Itami
        For II As Integer = 0 To 3
            ' Forward copy of ITAMI_STR(0) to ITAMI_STR(3), with no reversal, unlike the Semes and
            ' S2PD lists.
            buf6(II) = ITAMI_STR(II)
        Next
        ComboBox_Itami01.Items.AddRange(buf6)
        ComboBox_Itami02.Items.AddRange(buf6)
    End Sub

    ''' <summary>
    ''' Nothing changes if the user answers No; the form stays open with its contents intact.
    ''' </summary>
    Private Sub Button_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        Dim Buf As MsgBoxResult

        Buf = MsgBox(My.Resources.Test_Message1, MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
        If Buf = MsgBoxResult.Yes Then
            ' The recorded video is deleted only when AVIRecodeOK is set and Dir still finds
            ' TestAVIFileName, so leaving without saving discards that recording.
            If AVIRecodeOK Then
                If Dir(TestAVIFileName) <> "" Then
                    File.Delete(TestAVIFileName)
                End If
            End If
            ' Updated is cleared before closing, marking this exit as one that saved nothing.
            Updated = False
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Locks the scoring controls for a new test: Semes, S2PD, MMT, the STI check boxes, Solo,
    ''' Jamar and Itami. The hand, side, date and person fields stay editable. Nothing in this file
    ''' re-enables these controls.
    ''' </summary>
    Private Sub DisableButton()
        ComboBox_Semes01.Enabled = False
        ComboBox_Semes02.Enabled = False
        ComboBox_Semes03.Enabled = False
        ComboBox_Semes04.Enabled = False
        ComboBox_Semes05.Enabled = False
        ComboBox_Semes06.Enabled = False

        ComboBox_S2PD01.Enabled = False
        ComboBox_S2PD02.Enabled = False

        ComboBox_MMT01.Enabled = False
        ComboBox_MMT02.Enabled = False
        ComboBox_MMT03.Enabled = False
        ComboBox_MMT04.Enabled = False

        CheckBox1.Enabled = False
        CheckBox2.Enabled = False
        CheckBox3.Enabled = False
        CheckBox4.Enabled = False
        CheckBox5.Enabled = False
        CheckBox6.Enabled = False
        CheckBox7.Enabled = False
        CheckBox8.Enabled = False
        CheckBox9.Enabled = False
        CheckBox18.Enabled = False
        CheckBox17.Enabled = False
        CheckBox16.Enabled = False
        CheckBox15.Enabled = False
        CheckBox14.Enabled = False
        CheckBox13.Enabled = False
        CheckBox12.Enabled = False
        CheckBox11.Enabled = False
        CheckBox10.Enabled = False
        CheckBox36.Enabled = False
        CheckBox35.Enabled = False
        CheckBox34.Enabled = False
        CheckBox33.Enabled = False
        CheckBox32.Enabled = False
        CheckBox31.Enabled = False
        CheckBox30.Enabled = False
        CheckBox20.Enabled = False
        CheckBox29.Enabled = False
        CheckBox21.Enabled = False
        CheckBox22.Enabled = False
        CheckBox23.Enabled = False
        CheckBox24.Enabled = False
        CheckBox25.Enabled = False
        CheckBox26.Enabled = False
        CheckBox27.Enabled = False
        CheckBox28.Enabled = False
        CheckBox37.Enabled = False

        ComboBox_solo01.Enabled = False
        ComboBox_solo02.Enabled = False
        ComboBox_solo03.Enabled = False

        ComboBox_Jamar01.Enabled = False
        ComboBox_Jamar02.Enabled = False
        ComboBox_Jamar03.Enabled = False
        ComboBox_Jamar04.Enabled = False
        ComboBox_Jamar05.Enabled = False
        ComboBox_Jamar06.Enabled = False
        ComboBox_Itami01.Enabled = False
        ComboBox_Itami02.Enabled = False
    End Sub

End Class
