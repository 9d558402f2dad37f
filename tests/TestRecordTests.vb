''' <summary>Test records: enter, re-enter, delete, graph and CSV export through Form_Test and Form_Main.</summary>
Public Class TestRecordTests
    ''' <summary>
    ''' The four score cells of a result row, starting at cell 4, the column the header names Motor.
    ''' </summary>
    Private Shared Function Columns(main As Form_Main, row As Integer) As String()
        Return UI.Cells(main.ResultView.Items(row)).Skip(4).Take(4).ToArray()
    End Function

    <Fact>
    Public Sub NewTest_SavesTheScoresAndListsTheirTotals()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            Dim main As Form_Main = UI.Start()
            Dim ft As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataNew)
            ' The SEMES boxes stay disabled until the two selectors have values.
            Assert.False(ft.ComboBox_Semes01.Enabled)

            ft.ComboBox_Test01.SelectedIndex = 0
            ft.ComboBox_Test04.SelectedIndex = 0
            ' With both selectors at index 0, the first SEMES set opens and the fourth stays
            ' disabled, matching side 0 in the saved row.
            Assert.True(ft.ComboBox_Semes01.Enabled)
            Assert.False(ft.ComboBox_Semes04.Enabled)
            ft.TextBox_Test02.Text = "2026/04/20"
            ' Leaving the date box fills the months box from the patient's date. This test date is
            ' three months later, so it shows "3".
            ft.TextBox_Test02.Focus()
            ft.TextBox_Test03.Focus()
            Assert.Equal("3", ft.TextBox2.Text)
            ft.TextBox_Test03.Text = "Suzuki"
            ' A combo index is saved as that number. Boxes left unset are saved as -1, such as
            ' SMS_04 and MMT_02. Checked STI boxes are saved as True and unchecked ones as False.
            ' Grip values are saved as text.
            ft.ComboBox_Semes01.SelectedIndex = 2
            ft.ComboBox_Semes02.SelectedIndex = 2
            ft.ComboBox_Semes03.SelectedIndex = 2
            ft.ComboBox_S2PD01.SelectedIndex = 0
            For Each box As CheckBox In {ft.CheckBox1, ft.CheckBox2, ft.CheckBox3, ft.CheckBox4, ft.CheckBox5, ft.CheckBox6}
                box.Checked = True
            Next
            ft.ComboBox_solo01.SelectedIndex = 0
            ft.ComboBox_solo02.SelectedIndex = 0
            ft.ComboBox_solo03.SelectedIndex = 0
            ft.ComboBox_MMT01.SelectedIndex = 1
            For Each box As ComboBox In {ft.ComboBox_Jamar01, ft.ComboBox_Jamar02, ft.ComboBox_Jamar03, ft.ComboBox_Jamar04, ft.ComboBox_Jamar05, ft.ComboBox_Jamar06}
                box.Text = "20"
            Next
            ft.ComboBox_Itami01.SelectedIndex = 0
            ft.ComboBox_Itami02.SelectedIndex = 0

            ' Saving shows test_Message4 once, and the new row appears first in the result list
            ' under its generated Test_ID.
            Assert.Equal({FenveVik.My.Resources.test_Message4}, UI.Answering(Sub() ft.Button_STEP.PerformClick()))

            Dim row As Object() = root.Rows("SELECT GlobalID, TestDate, month, Test_hand, Test_Side, Test_Person, SMS_01, SMS_04, STI_01, STI_07, MMT_01, MMT_02, JMR_04, Test_ID FROM data").Single()
            Assert.Equal({"G-P-001", "2026/04/20", "3", 0L, 0L, "Suzuki", 2L, -1L, True, False, 1L, -1L, "20"}, row.Take(13).ToArray())
            Assert.Equal(CStr(row(13)), main.ResultView.Items(0).Text)
            Dim side As String = FenveVik.My.Resources.Report_Side1
            ' Motor (0.60 + 1.00 + 0.33 + 1.00) / 4, sensory (0.80 + 1.00) / 2, pain 1.00, total.
            Assert.Equal({side & "0.73", side & "0.9", "1.00", side & "2.63"}, Columns(main, 0))
        End Using
    End Sub

    <Fact>
    Public Sub NewTest_MissingOrBadInput_ShowsTheMessagesAndSavesNothing()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #1990-01-01#)
            Dim main As Form_Main = UI.Start()
            ' For this patient the new-test button shows only Main_Message5 and opens no form.
            ' Setting CurrentPatient.Ope_Date directly lets the next click open it.
            Assert.Equal({FenveVik.My.Resources.Main_Message5}, UI.Answering(Sub() main.Button_DataNew.PerformClick()))
            Assert.Empty(main.MdiParent.MdiChildren.OfType(Of Form_Test)())

            CurrentPatient.Ope_Date = #2026-01-10#
            Dim ft As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataNew)
            ' Saving is refused with test_Message5 both with nothing chosen and with the selectors
            ' set but the months box empty.
            Assert.Equal({FenveVik.My.Resources.test_Message5}, UI.Answering(Sub() ft.Button_STEP.PerformClick()))
            ft.ComboBox_Test01.SelectedIndex = 1
            ft.ComboBox_Test04.SelectedIndex = 2
            ft.TextBox2.Text = ""
            Assert.Equal({FenveVik.My.Resources.test_Message5}, UI.Answering(Sub() ft.Button_STEP.PerformClick()))
            ' The grip lists are drop-down lists; the months box takes pasted text, which the same check refuses.
            Assert.Equal({FenveVik.My.Resources.Test_Message2}, UI.Answering(Sub() ft.TextBox2.Text = "abc"))
            ' The refused text is cleared from the box.
            Assert.Equal("", ft.TextBox2.Text)

            ' A refused save writes no row and keeps the form open for correction.
            Assert.Empty(root.Rows("SELECT * FROM data"))
            Assert.False(ft.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub NewTest_Cancel_AsksAndClosesWithoutSaving()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            Dim main As Form_Main = UI.Start()
            Dim ft As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataNew)
            ft.ComboBox_Test01.SelectedIndex = 0
            ft.ComboBox_Test04.SelectedIndex = 0

            ' Closing asks test_Message1, and answering Yes closes the form without writing a row.
            Assert.Equal({FenveVik.My.Resources.Test_Message1}, UI.Answering(Sub() ft.Button_Close.PerformClick(), DialogResult.Yes))

            Assert.True(ft.IsDisposed)
            Assert.Empty(root.Rows("SELECT * FROM data"))
        End Using
    End Sub

    <Fact>
    Public Sub ReEnter_ShowsTheRowAndSavingOverwritesIt()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            ' Re-entering loads each stored value into its control: SMS_04 1 becomes index 1, and
            ' MMT 1, 2 and 3 become indices 1, 2 and 3. STI_20 ticks CheckBox20, the grip text
            ' returns as text, and the tester name comes from the record.
            root.AddTest("G-P-001", "T1", "2026/04/10", 3, hand:=1, side:=1, changes:="SMS_04 = 1, MMT_02 = 1, MMT_03 = 2, MMT_04 = 3, STI_20 = 1, JMR_06 = '25'")
            Dim main As Form_Main = UI.Start()
            Dim ft As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataReNew)
            Assert.Equal({1, 1, 1, 1, 2, 3}, {ft.ComboBox_Test01.SelectedIndex, ft.ComboBox_Test04.SelectedIndex, ft.ComboBox_Semes04.SelectedIndex,
                                               ft.ComboBox_MMT02.SelectedIndex, ft.ComboBox_MMT03.SelectedIndex, ft.ComboBox_MMT04.SelectedIndex})
            Assert.True(ft.CheckBox20.Checked)
            Assert.Equal({"2026/04/10", "3", "Tester", "25"}, {ft.TextBox_Test02.Text, ft.TextBox2.Text, ft.TextBox_Test03.Text, ft.ComboBox_Jamar06.Text})
            ' Only SMS_05 changes. Saving updates the row with id T1 rather than adding one, and
            ' the other values come back as they were.
            ft.ComboBox_Semes05.SelectedIndex = 3

            UI.Answering(Sub() ft.Button_STEP.PerformClick())

            Dim row As Object() = root.Rows("SELECT Test_ID, SMS_04, SMS_05, MMT_04, STI_20, JMR_06 FROM data").Single()
            Assert.Equal({"T1", 1L, 3L, 3L, True, "25"}, row)
        End Using
    End Sub

    <Fact>
    Public Sub ReEnter_SaveRefusedByTheDatabase_LeavesTheNextSaveWorking()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            Dim main As Form_Main = UI.Start()
            Dim ft As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataReNew)
            ' The row is deleted under the open form, so its save finds nothing to update and the
            ' click throws.
            root.Sql("DELETE FROM data")

            Assert.NotNull(Record.Exception(Sub() ft.Button_STEP.PerformClick()))

            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            ft.ComboBox_Semes05.SelectedIndex = 3
            ' Once the row exists again, the same form saves normally. The failed save therefore
            ' left it able to save.
            Assert.Equal({FenveVik.My.Resources.test_Message4}, UI.Answering(Sub() ft.Button_STEP.PerformClick()))
            Assert.Equal(3L, root.Rows("SELECT SMS_05 FROM data").Single()(0))
        End Using
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSelectedTestAndItsVideo()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            ' The video file lives in the root's video folder and is named in the record.
            Dim video As String = Path.Combine(root.DataPath, "video", "t1.avi")
            File.WriteAllText(video, "video")
            root.AddTest("G-P-001", "T1", "2026/04/10", 3, video:=video)
            root.AddTest("G-P-001", "T2", "2026/05/10", 4)
            Dim main As Form_Main = UI.Start()
            ' T1 is the first row of the list.
            main.ResultView.Items(0).Selected = True

            ' Deleting asks Main_Message2. Answering Yes removes the record and its video file and
            ' refreshes the list, leaving T2.
            Assert.Equal({FenveVik.My.Resources.Main_Message2}, UI.Answering(Sub() main.Button_DataDell.PerformClick(), DialogResult.Yes))

            Assert.Equal({"T2"}, root.Rows("SELECT Test_ID FROM data").Select(Function(r) CStr(r(0))).ToArray())
            Assert.False(File.Exists(video))
            Assert.Equal({"T2"}, main.ResultView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Graph_PlotsEachSeriesInMonthOrderInTheHandsColour()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            ' Right hand, median nerve: months 6, 12 and 3 in that order, totals 1.75, 2.25 and 2.75.
            root.AddTest("G-P-001", "T1", "2026/07/10", 6, changes:="Itami_01 = 3, Itami_02 = 3")
            root.AddTest("G-P-001", "T2", "2027/01/10", 12, changes:="Itami_02 = 3")
            root.AddTest("G-P-001", "T3", "2026/04/10", 3)
            ' Left hand, ulnar nerve: month 24, total 2.75.
            root.AddTest("G-P-001", "T4", "2028/01/10", 24, hand:=1, side:=1)
            Dim main As Form_Main = UI.Start()

            ' Choosing the graph view draws the chart into PictureBox_G1.
            main.RadioButton2.Checked = True

            Dim graph As Bitmap = CType(main.PictureBox_G1.Image, Bitmap)
            Dim w As Integer = graph.Width, h As Integer = graph.Height
            ' Mirrors the program's axis scale: 90% of 90% of the width is split into 63 months,
            ' and the same of the height into 3 score units. For a 500-pixel width, 450 then 405,
            ' divided by 63, gives 6 pixels per month.
            Dim lineTate As Integer = CInt(CInt(CInt(w * 0.9) * 0.9) / 63)
            Dim divisionYoko As Integer = CInt(CInt(CInt(h * 0.9) * 0.9) / 3)
            ' The origin sits at 10% of the width and 90% of the height, and scores rise upward.
            Dim at = Function(month As Double, score As Double) New Point(CInt(w * 0.1 + month * lineTate), CInt(h * 0.9 - score * divisionYoko))
            ' Searches a 5 by 5 block around the point, so rounding in the plotted position does
            ' not fail the check.
            Dim near = Function(p As Point, colour As Color) As Boolean
                           For dx As Integer = -2 To 2
                               For dy As Integer = -2 To 2
                                   If graph.GetPixel(p.X + dx, p.Y + dy).ToArgb() = colour.ToArgb() Then Return True
                               Next
                           Next
                           Return False
                       End Function
            Assert.True(near(at(3, 2.75), Color.Red))
            Assert.True(near(at(6, 1.75), Color.Red))
            Assert.True(near(at(12, 2.25), Color.Red))
            ' The left hand is drawn in blue and the right hand in red.
            Assert.True(near(at(24, 2.75), Color.Blue))
            ' Joined 3 to 6 to 12, not in the order the tests were read.
            Assert.True(near(at(4.5, 2.25), Color.Red))
            Assert.True(near(at(9, 2.0), Color.Red))
            ' The point (7.5, 2.5) lies on a line from month 12 back to month 3, which would exist
            ' only if the points were joined in read order.
            Assert.False(near(at(7.5, 2.5), Color.Red))
        End Using
    End Sub

    <Fact>
    Public Sub Export_WritesATitleAndALinePerTestOfEveryPatientInShiftJis()
        Using root As New DataRoot()
            root.AddPatient("P-001", "佐藤", #2026-01-10#)
            root.AddPatient("P-002", "Ito", #2026-02-10#, gender:=1)
            root.AddPatient("P-003", "Kato", #2026-03-10#)
            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            root.AddTest("G-P-001", "T2", "2026/05/10", 4, side:=2)
            root.AddTest("G-P-002", "T3", "2026/05/10", 3, hand:=1, side:=1)
            root.Sql("UPDATE Patient SET Disease = @p0 WHERE PatientID = 'P-002'", "Radius ""distal"", left")
            Dim main As Form_Main = UI.Start()
            Dim csv As String = Path.Combine(root.Root, "out.csv")

            UI.ChoosingFile(main.SaveFileDialog1, csv, Sub() main.Button_Extport.PerformClick())

            ' Reading back as Shift-JIS lets the Japanese name compare exactly.
            Dim lines As String() = File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift-JIS"))
            ' One title line plus one line for each of the three tests. P-003 has no tests and
            ' gets no line.
            Assert.Equal(4, lines.Length)
            Assert.StartsWith(FenveVik.My.Resources.PatientListItem2 & "," & FenveVik.My.Resources.PatientListItem2_full & ",", lines(0))
            Dim r As String = FenveVik.My.Resources.Report_Side1, l As String = FenveVik.My.Resources.Report_Side2
            Assert.StartsWith("P-001,佐藤," & FenveVik.My.Resources.Gender0 & ",", lines(1))
            ' An untouched median-side record exports its three summaries and total, then each
            ' item score, prefixed where the report prefixes it.
            Assert.EndsWith(",2026/04/10," & FenveVik.My.Resources.Hand0 & ",3," & r & "0.75," & r & "1,1.00," & r & "2.75," &
                            r & "1.00," & r & "1.00," & r & "0.00,1.00," & r & "1.00,1.00,1.00,1.00", lines(1))
            ' A both-sides record puts its two side values in one field, separated by a space
            ' instead of a line break.
            Assert.Contains("," & r & "0.75 " & l & "0.75," & r & "1 " & l & "1,1.00," & r & "2.75 " & l & "2.75,", lines(2))
            Assert.StartsWith("P-002,Ito," & FenveVik.My.Resources.Gender1 & ",", lines(3))
            Assert.Contains(",""Radius """"distal"""", left"",Nerve injury,", lines(3))
            Assert.Contains(",2026/05/10," & FenveVik.My.Resources.Hand1 & ",3," & l & "0.75,", lines(3))
        End Using
    End Sub

    <Fact>
    Public Sub Export_ReadFailure_IsShownAndTheNextExportWorks()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            Dim main As Form_Main = UI.Start()
            Dim csv As String = Path.Combine(root.Root, "out.csv")
            ' A NULL hand makes the export's read fail.
            root.Sql("UPDATE data SET Test_hand = NULL")

            Dim shown As List(Of String) = UI.Answering(Sub() UI.ChoosingFile(main.SaveFileDialog1, csv, Sub() main.Button_Extport.PerformClick()))

            ' The failure is shown as exactly one message.
            Assert.Single(shown)
            root.Sql("UPDATE data SET Test_hand = 0")
            Dim again As String = Path.Combine(root.Root, "again.csv")
            UI.ChoosingFile(main.SaveFileDialog1, again, Sub() main.Button_Extport.PerformClick())
            ' After the hand is restored, the next export writes a title and the one test: 2
            ' lines.
            Assert.Equal(2, File.ReadAllLines(again, Text.Encoding.GetEncoding("Shift-JIS")).Length)
        End Using
    End Sub
End Class
