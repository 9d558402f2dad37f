''' <summary>Patients: register, edit, delete, picture and select, through Form_Main and FPatient.</summary>
Public Class PatientTests
    <Fact>
    Public Sub Register_AddsThePatientAndSelectsItInTheList()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2025-05-01#)
            Dim main As Form_Main = UI.Start()
            Dim fp As FPatient = UI.Open(Of FPatient)(main, main.Button_NewPatient)
            fp.TextBox1.Text = "P-100"
            fp.TextBox2.Text = "Tanaka Taro"
            fp.ComboBox_Gender.SelectedIndex = 0
            fp.ComboBox_Dominant.SelectedIndex = 0
            fp.ComboBox_Involved.SelectedIndex = 1
            fp.TextBox3.Text = "Carpal tunnel"
            fp.TextBox5.Text = "2026/03/01"

            Dim shown As List(Of String) = UI.Answering(Sub() fp.Button_STEP.PerformClick())

            Assert.Equal({FenveVik.My.Resources.patient_Message1}, shown)
            Dim rows As List(Of Object()) = root.Rows("SELECT PatientID, PatientName, Gender, Dominant, Involved, Disease, Operation_Date, GlobalID FROM Patient WHERE PatientID = 'P-100'")
            Assert.Equal({"P-100", "Tanaka Taro", 0L, 0L, 1L, "Carpal tunnel", CObj(#2026-03-01#)}, rows.Single().Take(7).ToArray())
            Assert.Equal(2, main.PatientView.Items.Count)
            Assert.Equal("P-100", main.PatientView.SelectedItems(0).SubItems(1).Text)
            Assert.Equal(CStr(rows.Single()(7)), CurrentPatient.GlobalID)
        End Using
    End Sub

    <Fact>
    Public Sub Register_WithoutIdOrValidDate_ShowsTheMessagesAndSavesNothing()
        Using root As New DataRoot()
            Dim main As Form_Main = UI.Start()
            Dim fp As FPatient = UI.Open(Of FPatient)(main, main.Button_NewPatient)
            fp.TextBox5.Text = "2026/03/01"
            Assert.Equal({FenveVik.My.Resources.patient_Message2}, UI.Answering(Sub() fp.Button_STEP.PerformClick()))
            fp.TextBox1.Text = "P-100"
            fp.TextBox5.Text = ""
            Assert.Equal({FenveVik.My.Resources.patient_Message2}, UI.Answering(Sub() fp.Button_STEP.PerformClick()))
            fp.TextBox5.Text = "2026/13/45"
            Assert.Equal({FenveVik.My.Resources.patient_Message3, FenveVik.My.Resources.patient_Message2}, UI.Answering(Sub() fp.Button_STEP.PerformClick()))

            Assert.Empty(root.Rows("SELECT * FROM Patient"))
            Assert.False(fp.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Edit_SavesTheRowAndANewOperationDateRewritesTheTestMonths()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            root.AddTest("G-P-001", "T2", "2026/07/10", 6)
            Dim main As Form_Main = UI.Start()
            Dim fp As FPatient = UI.Open(Of FPatient)(main, main.Button_EditPatient)
            Assert.Equal({"G-P-001", "P-001", "Sato"}, {fp.TextBox0.Text, fp.TextBox1.Text, fp.TextBox2.Text})
            Assert.Equal(#2026-01-10#, CDate(fp.TextBox5.Text))
            fp.TextBox2.Text = "Sato Jiro"
            fp.TextBox5.Text = "2026/03/10"

            UI.Answering(Sub() fp.Button_STEP.PerformClick())

            Dim p As Object() = root.Rows("SELECT PatientName, Operation_Date FROM Patient").Single()
            Assert.Equal({"Sato Jiro", CObj(#2026-03-10#)}, p)
            Assert.Equal({"1", "4"}, root.Rows("SELECT month FROM data ORDER BY id").Select(Function(r) CStr(r(0))).ToArray())
            Assert.Equal("1" & FenveVik.My.Resources.Unit_Month & "(4" & FenveVik.My.Resources.Unit_Week & ")", main.ResultView.Items(0).SubItems(3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Delete_RemovesThePatientWithItsTestsAndVideos()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            root.AddPatient("P-002", "Ito", #2026-02-10#)
            Dim video As String = Path.Combine(root.DataPath, "video", "t1.avi")
            File.WriteAllText(video, "video")
            root.AddTest("G-P-001", "T1", "2026/04/10", 3, video:=video)
            root.AddTest("G-P-001", "T2", "2026/05/10", 4)
            root.AddTest("G-P-002", "T3", "2026/05/10", 3)
            Dim main As Form_Main = UI.Start()

            Dim shown As List(Of String) = UI.Answering(Sub() main.Button_DeletePatient.PerformClick(), DialogResult.Yes)

            Assert.Equal({FenveVik.My.Resources.Main_Message1}, shown)
            Assert.Equal({"P-002"}, root.Rows("SELECT PatientID FROM Patient").Select(Function(r) CStr(r(0))).ToArray())
            Assert.Equal({"T3"}, root.Rows("SELECT Test_ID FROM data").Select(Function(r) CStr(r(0))).ToArray())
            Assert.False(File.Exists(video))
            Assert.Equal("P-002", main.PatientView.Items.Cast(Of ListViewItem)().Single().SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Delete_AnsweredNo_KeepsThePatient()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            Dim main As Form_Main = UI.Start()
            UI.Answering(Sub() main.Button_DeletePatient.PerformClick(), DialogResult.No)
            Assert.Single(root.Rows("SELECT * FROM Patient"))
        End Using
    End Sub

    Private Shared Sub SaveImage(file As String, width As Integer, height As Integer)
        Using b As New Bitmap(width, height)
            b.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    <Fact>
    Public Sub Picture_BrowsedFileIsSavedAndShownAndAMissingFileShowsNoImage()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#, picture:=Path.Combine(root.Root, "gone.jpg"))
            root.AddPatient("P-002", "Ito", #2026-02-10#)
            SaveImage(Path.Combine(root.DataPath, "picture", "NOImage.jpg"), 33, 33)
            Dim photo As String = Path.Combine(root.Root, "photo.jpg")
            SaveImage(photo, 40, 30)
            Dim main As Form_Main = UI.Start()
            Assert.Equal(New Size(33, 33), main.Patient_Pic.Image.Size)

            main.PatientView.Items(1).Selected = True
            Dim fp As FPatient = UI.Open(Of FPatient)(main, main.Button_EditPatient)
            UI.ChoosingFile(fp.OpenFileDialog, photo, Sub() fp.Button_Browse.PerformClick())
            Assert.Equal(photo, fp.TextBox7.Text)
            Assert.Equal(New Size(40, 30), fp.Patient_Pic.Image.Size)
            UI.Answering(Sub() fp.Button_STEP.PerformClick())

            Assert.Equal(photo, CStr(root.Rows("SELECT Picture FROM Patient WHERE PatientID = 'P-002'").Single()(0)))
            Assert.Equal("P-002", main.PatientView.SelectedItems(0).SubItems(1).Text)
            Assert.Equal(New Size(40, 30), main.Patient_Pic.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub Select_FillsTheInfoBoxesAndLoadsThatPatientsResults()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            root.AddPatient("P-002", "Ito", #2026-02-10#, gender:=1)
            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            root.AddTest("G-P-002", "T2", "2026/05/10", 3)
            root.AddTest("G-P-002", "T3", "2026/06/10", 4)
            Dim main As Form_Main = UI.Start()
            Assert.Single(main.ResultView.Items)

            main.PatientView.Items(1).Selected = True

            Assert.Equal({"G-P-002", "P-002", "Ito", FenveVik.My.Resources.Gender1, CStr(#2026-02-10#)},
                         {main.TextBox_PatInfo1.Text, main.TextBox_PatInfo2.Text, main.TextBox_PatInfo3.Text, main.TextBox_PatInfo4.Text, main.TextBox_PatInfo5.Text})
            Assert.Equal({"T2", "T3"}, main.ResultView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
            Assert.Equal(#2026-02-10#, CurrentPatient.Ope_Date)
        End Using
    End Sub
End Class
