''' <summary>Settings, English and help.</summary>
Public Class SettingsTests
    ''' <summary>
    ''' The click runs inside UI.Answering, the helper these tests use to catch the messages a click
    ''' shows. The form that UI.Open found is handed back through the closure.
    ''' </summary>
    Private Shared Function OpenSettings(main As Form_Main) As Form_Config
        Dim fc As Form_Config = Nothing
        UI.Answering(Sub() fc = UI.Open(Of Form_Config)(main, main.Btn_Config))
        Return fc
    End Function

    ''' <summary>
    ''' Builds a new settings object bound only to the same file and loads it. Assertions then see
    ''' what the file holds, not values the form left in memory.
    ''' </summary>
    Private Shared Function Reload() As Ini_Info
        Torveno_INI = New Ini_Info With {.FileName = Torveno_INI.FileName}
        LoadIniFile()
        Return Torveno_INI
    End Function

    <Fact>
    Public Sub Settings_CloseKeepsThemAndSaveWritesThem()
        Using root As New DataRoot()
            root.Setting("FacilityName", "Old Clinic")
            Dim main As Form_Main = UI.Start()
            Dim fc As Form_Config = OpenSettings(main)
            Assert.Equal("Old Clinic", fc.TextBox1.Text)
            fc.TextBox1.Text = "Changed"
            ' Closing without saving drops the edit, so the file still holds the old facility
            ' name.
            fc.Button_Close.PerformClick()
            Assert.Equal("Old Clinic", Reload().INI_Facility)

            fc = OpenSettings(main)
            fc.TextBox1.Text = "New Clinic"
            ' Saving writes the file and disposes the form. Values the form did not change come
            ' back at their defaults or existing values: language 0 and camera off.
            fc.Button_STEP.PerformClick()

            Assert.True(fc.IsDisposed)
            Dim saved As Ini_Info = Reload()
            Assert.Equal({"New Clinic", "LanvaVan_Data/Torveno_Data/Torveno.db", "0"}, {saved.INI_Facility, saved.INI_DBName, CStr(saved.INI_Language)})
            Assert.False(saved.INI_Camera)
        End Using
    End Sub

    ''' <summary>
    ''' A changed database is saved, then the program restarts. The test runner's domain has no entry
    ''' assembly, so there Mono's Application.Restart refuses with NotSupportedException instead of
    ''' starting the runner again: reaching it is the restart.
    ''' </summary>
    <Fact>
    Public Sub Settings_ChangedDatabase_ShowsTheMessageSavesAndRestarts()
        Using root As New DataRoot()
            Dim main As Form_Main = UI.Start()
            Dim fc As Form_Config = OpenSettings(main)
            Dim other As String = Path.Combine(root.DataPath, "other.db")
            ' The copy gives the browse step a real database file to point at.
            File.Copy(root.Database, other)
            ' UI.ChoosingFile makes the dialog return this path when Browse is clicked, and the
            ' form puts it in its database text box.
            UI.ChoosingFile(fc.OpenFileDialog1, other, Sub() fc.Button_Browse.PerformClick())
            Assert.Equal(other, fc.TextBox2.Text)

            Dim restart As Exception = Nothing
            ' Record.Exception catches the restart failure inside the Answering block, so the list
            ' of shown messages is still returned.
            Dim shown As List(Of String) = UI.Answering(Sub() restart = Record.Exception(Sub() fc.Button_STEP.PerformClick()))

            Assert.Equal({FenveVik.My.Resources.Config_Message2}, shown)
            Assert.IsType(Of NotSupportedException)(restart)
            Assert.Contains("Restart", restart.Message)
            ' The new database path reached the file before the restart was tried.
            Assert.Equal(other, Reload().INI_DBName)
        End Using
    End Sub

    <Fact>
    Public Sub English_MainWindowAndReportTextsComeFromTheEnglishResources()
        Using root As New DataRoot()
            ' Language 1 makes the window, the list values and the report take their texts from
            ' the English resources.
            root.Setting("Language", "1")
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            root.AddTest("G-P-001", "T1", "2026/02/10", 1)
            Dim main As Form_Main = UI.Start()

            Assert.Equal({"Report", "New patient", "Settings", "Graph"}, {main.Show_Report.Text, main.Button_NewPatient.Text, main.Btn_Config.Text, main.RadioButton2.Text})
            Assert.Equal({"ID", "Name", "Gender"}, {main.PatientView.Columns(1).Text, main.PatientView.Columns(2).Text, main.PatientView.Columns(3).Text})
            Assert.Equal({"Test date", "Motor"}, {main.ResultView.Columns(1).Text, main.ResultView.Columns(4).Text})
            ' The default gender of an added patient shows as Male.
            Assert.Equal("Male", main.PatientView.Items(0).SubItems(3).Text)
            Assert.Equal("1 mo(4 wk)", main.ResultView.Items(0).SubItems(3).Text)

            main.Show_Report.PerformClick()
            Dim viewer As Control = Application.OpenForms.OfType(Of Form_Report)().Single().ReportViewer1
            Assert.Equal("Hand therapy assessment report", viewer.Controls.Find("Title", True).Single().Text)
            ' An untouched record reports the median side with the default total 2.75.
            Assert.Equal("Median=2.75", viewer.Controls.Find("p_SALL1", True).Single().Text)
        End Using
    End Sub

    <Fact>
    Public Sub Help_DoubleClickedRowTitleOpensItsPage()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            Dim main As Form_Main = UI.Start()
            Dim ft As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataNew)

            ' Double-clicking the sixth row title opens help with that row's page selected: index
            ' 6 of the eight entries.
            UI.Raise(ft.Row6, "OnDoubleClick")

            Dim help As Form_Help = Application.OpenForms.OfType(Of Form_Help)().Single()
            Assert.Equal(8, help.ComboBox1.Items.Count)
            Assert.Equal("痛み 不快感", help.ComboBox1.Items(7))
            Assert.Equal(6, help.ComboBox1.SelectedIndex)
            ' The text box shows the page resource named after the selected index.
            Assert.Equal(FenveVik.My.Resources.ResourceManager.GetString("Help_Page6"), help.TextBox1.Text)
            Assert.Contains("Jamar", help.TextBox1.Text)
        End Using
    End Sub
End Class
