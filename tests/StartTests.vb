''' <summary>Build, start and CI: the program starts on a data root and its settings file.</summary>
Public Class StartTests
    <Fact>
    Public Sub Start_ReadsTheSettingsAndListsThePatients()
        Using root As New DataRoot()
            root.Setting("FacilityName", "Hand Clinic")
            ' Gender 1 is shown through the Gender1 resource.
            root.AddPatient("P-001", "Sato Hanako", #2026-01-15#, gender:=1)

            Dim main As Form_Main = UI.Start()

            Assert.Equal("Hand Clinic", Torveno_INI.INI_Facility)
            Assert.Equal(1, main.PatientView.Items.Count)
            ' The first cell is the global id, the patient id with a G- prefix.
            Dim row As String() = UI.Cells(main.PatientView.Items(0))
            Assert.Equal({"G-P-001", "P-001", "Sato Hanako", FenveVik.My.Resources.Gender1}, row.Take(4).ToArray())
            Assert.Equal(FenveVik.My.Resources.Main_Button2, main.Button_NewPatient.Text)

            ' Closing the main form also closes the MDI parent, so no Form_MDI stays open.
            main.Button_Close.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of Form_MDI)())
            Using splash As New Form_SplashScreen()
                splash.Show()
                Dim v As Version = FenveVik.My.Application.Info.Version
                ' Minor is padded to two digits: version 1.5 shows as "Version 1.05".
                Assert.Equal("Version " & v.Major & "." & v.Minor.ToString("00"), splash.Version.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Settings_SavedThenLoaded_ComeBackThroughTheProfileFunctions()
        Using root As New DataRoot()
            Torveno_INI.FileName = Path.Combine(root.DataPath, "Torveno.ini")
            Torveno_INI.INI_Facility = "North Clinic"
            Torveno_INI.INI_DBName = "other.db"
            Torveno_INI.INI_Language = 1
            Torveno_INI.INI_Camera = True
            Torveno_INI.INI_Device = 0
            Torveno_INI.INI_Encorder = 2
            Torveno_INI.INI_Device_Str = "Camera A"
            Torveno_INI.INI_Format_Str = "RGB24 : 640 x 480"
            Torveno_INI.INI_PIC_SIZE = New Size(320, 240)
            Torveno_INI.INI_DataPath = "data"
            ' Every setting goes through the profile-writing functions into the file.
            SaveIniFile()

            ' A fresh object holding only the file name proves that each value asserted below came
            ' back from the file.
            Torveno_INI = New Ini_Info With {.FileName = Torveno_INI.FileName}
            LoadIniFile()

            Assert.Equal("North Clinic", Torveno_INI.INI_Facility)
            Assert.Equal("other.db", Torveno_INI.INI_DBName)
            Assert.Equal(1, Torveno_INI.INI_Language)
            Assert.True(Torveno_INI.INI_Camera)
            Assert.Equal(2, Torveno_INI.INI_Encorder)
            Assert.Equal("Camera A", Torveno_INI.INI_Device_Str)
            Assert.Equal("RGB24 : 640 x 480", Torveno_INI.INI_Format_Str)
            Assert.Equal(New Size(320, 240), Torveno_INI.INI_PIC_SIZE)
            Assert.Equal("data", Torveno_INI.INI_DataPath)
        End Using
    End Sub
End Class
