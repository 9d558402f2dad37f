Imports Mitov.VideoLab

''' <summary>Camera and video: device lists, patient photo, test video and playback, on the virtual camera.</summary>
Public Class CameraTests
    Private Const Camera As String = "FenveVik Virtual Camera"

    Private Shared Function Items(box As ComboBox) As String()
        Return box.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
    End Function

    <Fact>
    Public Sub CameraSettings_ListTheDeviceAndSaveTheChoice()
        Using root As New DataRoot()
            Dim main As Form_Main = UI.Start()
            Dim fc As Form_Config = Nothing
            Assert.Equal({FenveVik.My.Resources.Config_Message4}, UI.Answering(Sub() fc = UI.Open(Of Form_Config)(main, main.Btn_Config)))
            Assert.Empty(fc.ComboBox_Camera1.Items)

            fc.CheckBox_Camera1.Checked = True

            Assert.Equal({Camera}, Items(fc.ComboBox_Camera1))
            Assert.Equal({"Capture", "Still"}, Items(fc.ComboBox_Output1))
            Assert.Equal({"RGB24 : 320 x 240", "RGB24 : 640 x 480", "YUY2 : 1280 x 720", "[x]"}, Items(fc.ComboBox_Format1))
            Assert.Equal(1, fc.ComboBox_Format1.SelectedIndex)
            Assert.Equal({"Virtual MJPEG Compressor", "Virtual PNG Compressor", "[x]Virtual Legacy Codec"}, Items(fc.ComboBox_Encorder))
            ' Choosing the camera again takes its earlier filter out of the capture graph.
            fc.ComboBox_Camera1.SelectedIndex = -1
            fc.ComboBox_Camera1.SelectedIndex = 0
            Dim graph As Object = fc.gCam.gGrpInfo.Graph
            Assert.Equal(1, CType(graph.GetType().GetField("Filters").GetValue(graph), Collections.ICollection).Count)
            Assert.Equal({FenveVik.My.Resources.Config_Format_SelectError}, UI.Answering(Sub() fc.ComboBox_Format1.SelectedIndex = 3))
            Assert.Equal(-1, fc.ComboBox_Format1.SelectedIndex)
            fc.ComboBox_Format1.SelectedIndex = 0
            fc.ComboBox_Encorder.SelectedIndex = 1

            fc.Button_STEP.PerformClick()

            Assert.True(fc.IsDisposed)
            Torveno_INI = New Ini_Info With {.FileName = Torveno_INI.FileName}
            LoadIniFile()
            Assert.True(Torveno_INI.INI_Camera)
            Assert.Equal({0, 0, 0, 1}, {Torveno_INI.INI_Device, Torveno_INI.INI_Output, Torveno_INI.INI_Format, Torveno_INI.INI_Encorder})
            Assert.Equal({Camera, "Capture", "RGB24 : 320 x 240", "Virtual PNG Compressor"},
                         {Torveno_INI.INI_Device_Str, Torveno_INI.INI_Output_Str, Torveno_INI.INI_Format_Str, Torveno_INI.INI_Encorder_Str})
            Assert.Equal(New Size(320, 240), Torveno_INI.INI_PIC_SIZE)
        End Using
    End Sub

    <Fact>
    Public Sub CameraSettings_StoredCameraNoLongerListed_OpenWithTheListedOne()
        Using root As New DataRoot()
            root.Setting("UseCamera", "1")
            root.Setting("Device", "2")
            Dim main As Form_Main = UI.Start()

            Dim fc As Form_Config = UI.Open(Of Form_Config)(main, main.Btn_Config)

            Assert.Equal({Camera}, Items(fc.ComboBox_Camera1))
            Assert.Equal(0, fc.ComboBox_Camera1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub CameraSettings_WithNoCameraListed_ShowTheMessage()
        Using root As New DataRoot()
            Dim main As Form_Main = UI.Start()
            Dim fc As Form_Config = Nothing
            UI.Answering(Sub() fc = UI.Open(Of Form_Config)(main, main.Btn_Config))
            DShowLib.DSUtility.VirtualCameras.Clear()
            Try
                Assert.Equal({FenveVik.My.Resources.Config_Message3}, UI.Answering(Sub() fc.CheckBox_Camera1.Checked = True))
                Assert.False(fc.CheckBox_Camera1.Checked)
                Assert.Empty(fc.ComboBox_Camera1.Items)
            Finally
                DShowLib.DSUtility.VirtualCameras.Add(Camera)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PatientPhoto_ShotFromTheCameraBecomesThePicture()
        Using root As New DataRoot()
            root.Setting("DeviceStr", Camera)
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            Dim main As Form_Main = UI.Start()
            Dim fp As FPatient = UI.Open(Of FPatient)(main, main.Button_EditPatient)
            Assert.Equal({FenveVik.My.Resources.No_Camera_Message}, UI.Answering(Sub() fp.Button1.PerformClick()))

            Torveno_INI.INI_Camera = True
            fp.Button1.PerformClick()
            Assert.True(fp.DsVideoPreviewDock1.Visible)
            Assert.False(fp.Button_STEP.Enabled)
            UI.Pump(300)
            fp.Button2.PerformClick()
            fp.Button3.PerformClick()

            Dim photo As String = fp.TextBox7.Text
            Assert.Equal(Path.Combine(Torveno_INI.INI_DataPath, "picture"), Path.GetDirectoryName(photo))
            Using shot As Image = Image.FromFile(photo)
                Assert.Equal(New Size(320, 240), shot.Size)
            End Using
            Assert.Equal(New Size(320, 240), fp.Patient_Pic.Image.Size)
            UI.Answering(Sub() fp.Button_STEP.PerformClick())
            Assert.Equal(photo, CStr(root.Rows("SELECT Picture FROM Patient").Single()(0)))
        End Using
    End Sub

    <Fact>
    Public Sub TestVideo_RecordedReplayedAndStoredWithTheTest()
        Using root As New DataRoot()
            root.Setting("UseCamera", "1")
            root.Setting("DeviceStr", Camera)
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            Dim main As Form_Main = UI.Start()
            Dim ft As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataNew)
            ft.ComboBox_Test01.SelectedIndex = 0
            ft.ComboBox_Test04.SelectedIndex = 0

            ft.Button4.PerformClick()
            Assert.True(ft.Button5.Visible)
            ft.Button5.PerformClick()
            ' The recording began two minutes ago: its time counts every whole minute.
            Dim clock As Reflection.FieldInfo = GetType(Form_Test).GetField("myTime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim started As sTime = CType(clock.GetValue(ft), sTime)
            started.timeStart = Now.AddMinutes(-2)
            clock.SetValue(ft, started)
            UI.Pump(700)
            ft.Button5.PerformClick()
            Assert.True(ft.AVIRecodeOK)
            Assert.True(File.Exists(ft.TestAVIFileName))
            Assert.EndsWith("_01.avi", ft.TestAVIFileName)
            Assert.InRange(ft.SaveTime, 120, 130)
            Assert.True(ft.Button3.Visible)
            ft.Button3.PerformClick()
            Assert.True(ft.TrackBar1.Maximum > 1)
            Assert.True(UI.PositionsShown(ft.TrackBar1) > 1)
            ft.TrackBar1.Value = 3
            UI.Raise(ft.TrackBar1, "OnScroll")
            Assert.Equal(3L, ft.DsVideoPlayer1.CurrentFrame)
            Assert.Equal(Format(ft.DsVideoPlayer1.CurrentTime / 10000000, "00.0"), ft.TextBox3.Text)
            ft.Button3.PerformClick()
            UI.Answering(Sub() ft.Button_STEP.PerformClick())

            Dim row As Object() = root.Rows("SELECT AVIFileName, AVISaveTime FROM data").Single()
            Assert.Equal(ft.TestAVIFileName, CStr(row(0)))
            Assert.Equal(ft.SaveTime, CDbl(row(1)))
            Dim again As Form_Test = UI.Open(Of Form_Test)(main, main.Button_DataReNew)
            Assert.True(again.Button3.Visible)
        End Using
    End Sub

    ''' <summary>Records a short video from the virtual camera, as the test window's recorder does.</summary>
    Private Shared Sub Record(file As String)
        Dim capture As New DSCapture(Nothing), logger As New DSVideoLogger(Nothing)
        capture.VideoCaptureDevice.DeviceName = Camera
        capture.OutputPin.Connect(logger.InputPin)
        logger.FileName = file
        logger.Enabled = True
        capture.Enabled = True
        UI.Pump(600)
        capture.Close(True)
        logger.Close()
    End Sub

    <Fact>
    Public Sub Playback_DoubleClickedResultPlaysItsVideo()
        Using root As New DataRoot()
            root.AddPatient("P-001", "Sato", #2026-01-10#)
            Dim video As String = Path.Combine(root.DataPath, "video", "t1.avi")
            Record(video)
            root.AddTest("G-P-001", "T1", "2026/04/10", 3)
            root.AddTest("G-P-001", "T2", "2026/05/10", 4, video:=video)
            Dim main As Form_Main = UI.Start()
            main.ResultView.Items(0).Selected = True
            Assert.Equal({FenveVik.My.Resources.Main_Message4}, UI.Answering(Sub() UI.Raise(main.ResultView, "OnDoubleClick")))

            main.ResultView.Items(1).Selected = True
            Dim frames As Integer, playing As Integer, paused As Integer, resumed As Boolean, sought As Long, saveTime As Double
            UI.WithModal(Of Form_Camera)(Sub() UI.Raise(main.ResultView, "OnDoubleClick"),
                                        Sub(cam)
                                            saveTime = cam.SaveTime
                                            frames = cam.TrackBar1.Maximum
                                            playing = UI.PositionsShown(cam.TrackBar1)
                                            cam.Button1.PerformClick()
                                            paused = cam.TrackBar1.Value
                                            UI.Pump(200)
                                            resumed = cam.TrackBar1.Value <> paused
                                            cam.Button1.PerformClick()
                                            cam.TrackBar1.Value = 1
                                            UI.Raise(cam.TrackBar1, "OnScroll")
                                            sought = cam.DsVideoPlayer1.CurrentFrame
                                        End Sub)

            Assert.Equal(1.5, saveTime)
            Assert.True(frames > 1)
            Assert.True(playing > 1)
            Assert.False(resumed)
            Assert.Equal(1L, sought)
        End Using
    End Sub
End Class
