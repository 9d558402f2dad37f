<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Camera
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DsAdjustment5 As Mitov.VideoLab.DSAdjustment = New Mitov.VideoLab.DSAdjustment
        Dim DsBooleanAdjustmentProperty35 As Mitov.VideoLab.DSBooleanAdjustmentProperty = New Mitov.VideoLab.DSBooleanAdjustmentProperty
        Dim DsIntegerAdjustmentProperty30 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DsBooleanAdjustmentProperty36 As Mitov.VideoLab.DSBooleanAdjustmentProperty = New Mitov.VideoLab.DSBooleanAdjustmentProperty
        Dim DsIntegerAdjustmentProperty31 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DsIntegerAdjustmentProperty32 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DsIntegerAdjustmentProperty33 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DsIntegerAdjustmentProperty34 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DsIntegerAdjustmentProperty35 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DsIntegerAdjustmentProperty36 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DsIntegerAdjustmentProperty37 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty
        Dim DSVLAudioCaptureDevice7 As Mitov.VideoLab.DSVLAudioCaptureDevice = New Mitov.VideoLab.DSVLAudioCaptureDevice
        Dim DsAudioLatency1 As Mitov.AudioLab.DSAudioLatency = New Mitov.AudioLab.DSAudioLatency
        Dim DsAudioFormat2 As Mitov.AudioLab.AudioFormatBasic = New Mitov.AudioLab.AudioFormatBasic
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Camera))
        Dim SourcePin55 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim DsAudioPreview7 As Mitov.VideoLab.DSAudioPreview = New Mitov.VideoLab.DSAudioPreview
        Dim DsSwitches6 As Mitov.AudioLab.DSSwitches = New Mitov.AudioLab.DSSwitches
        Dim DsCameraControl3 As Mitov.VideoLab.DSCameraControl = New Mitov.VideoLab.DSCameraControl
        Dim DsCameraControlProperty17 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty
        Dim DsCameraControlProperty18 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty
        Dim DsCameraControlProperty19 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty
        Dim DsCameraControlProperty20 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty
        Dim DsCameraControlProperty21 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty
        Dim DsCameraControlProperty22 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty
        Dim DsCameraControlProperty23 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty
        Dim SourcePin56 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim ClosedCaptions3 As Mitov.VideoLab.ClosedCaptions = New Mitov.VideoLab.ClosedCaptions
        Dim StatePin6 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim CaptureFrameRate1 As Mitov.VideoLab.CaptureFrameRate = New Mitov.VideoLab.CaptureFrameRate
        Dim DsCaptureGraph1 As Mitov.VideoLab.DSCaptureGraph = New Mitov.VideoLab.DSCaptureGraph
        Dim SourcePin52 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim SourcePin53 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim DsTVTuner1 As Mitov.VideoLab.DSTVTuner = New Mitov.VideoLab.DSTVTuner
        Dim DsVideoCaptureDevice1 As Mitov.VideoLab.DSVideoCaptureDevice = New Mitov.VideoLab.DSVideoCaptureDevice
        Dim DsVideoPreview8 As Mitov.VideoLab.DSVideoPreview = New Mitov.VideoLab.DSVideoPreview
        Dim SourcePin57 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim OptionalVideoSize1 As Mitov.VideoLab.OptionalVideoSize = New Mitov.VideoLab.OptionalVideoSize
        Dim DsSwitches7 As Mitov.AudioLab.DSSwitches = New Mitov.AudioLab.DSSwitches
        Dim DsAudioCompression2 As Mitov.AudioLab.DSAudioCompression = New Mitov.AudioLab.DSAudioCompression
        Dim SinkPin37 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim SinkPin38 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim SinkPin39 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim DsGraph7 As Mitov.AudioLab.DSGraph = New Mitov.AudioLab.DSGraph
        Dim SourcePin64 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim SinkPin41 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim SinkPin42 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim Threading10 As Mitov.SignalLab.Threading = New Mitov.SignalLab.Threading
        Dim ThreadingQueue10 As Mitov.SignalLab.ThreadingQueue = New Mitov.SignalLab.ThreadingQueue
        Dim DsVideoCompression2 As Mitov.VideoLab.DSVideoCompression = New Mitov.VideoLab.DSVideoCompression
        Dim SinkPin47 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim SinkPin48 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim SourcePin67 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim OutputRegion2 As Mitov.VideoLab.OutputRegion = New Mitov.VideoLab.OutputRegion
        Dim Threading11 As Mitov.SignalLab.Threading = New Mitov.SignalLab.Threading
        Dim ThreadingQueue11 As Mitov.SignalLab.ThreadingQueue = New Mitov.SignalLab.ThreadingQueue
        Dim OptionalRectRegion1 As Mitov.VideoLab.OptionalRectRegion = New Mitov.VideoLab.OptionalRectRegion
        Dim SourcePin65 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim DsAudioPreview8 As Mitov.VideoLab.DSAudioPreview = New Mitov.VideoLab.DSAudioPreview
        Dim SinkPin45 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim StatePin7 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim SinkPin46 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Dim DsGraph8 As Mitov.AudioLab.DSGraph = New Mitov.AudioLab.DSGraph
        Dim SourcePin68 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim SourcePin58 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim StatePin8 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim DsPlaybackPrefill2 As Mitov.AudioLab.DSPlaybackPrefill = New Mitov.AudioLab.DSPlaybackPrefill
        Dim DsPlaybackRate2 As Mitov.AudioLab.DSPlaybackRate = New Mitov.AudioLab.DSPlaybackRate
        Dim StatePin9 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin
        Dim SourcePin59 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim SourcePin60 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim SourcePin61 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim DsVideoPreview9 As Mitov.VideoLab.DSVideoPreview = New Mitov.VideoLab.DSVideoPreview
        Dim SourcePin69 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin
        Dim SinkPin49 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DsCapture1 = New Mitov.VideoLab.DSCapture(Me.components)
        Me.DsVideoLogger1 = New Mitov.VideoLab.DSVideoLogger(Me.components)
        Me.Resize1 = New Mitov.VideoLab.Resize(Me.components)
        Me.DsVideoPlayer1 = New Mitov.VideoLab.DSVideoPlayer(Me.components)
        Me.DsVideoPreviewDock1 = New Mitov.VideoLab.DSVideoPreviewDock(Me.components)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCapture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVideoLogger1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Resize1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVideoPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVideoPreviewDock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(228, 309)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 35)
        Me.Button2.TabIndex = 116
        Me.Button2.Text = "Main_Button9"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(25, 309)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 35)
        Me.Button1.TabIndex = 117
        Me.Button1.Text = "Main_Button9"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(25, 258)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(241, 45)
        Me.TrackBar1.TabIndex = 118
        Me.TrackBar1.TickFrequency = 1000
        '
        'Timer1
        '
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(282, 268)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ShortcutsEnabled = False
        Me.TextBox1.Size = New System.Drawing.Size(51, 23)
        Me.TextBox1.TabIndex = 119
        Me.TextBox1.TabStop = False
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(337, 273)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "(s)"
        '
        'DsCapture1
        '
        DsBooleanAdjustmentProperty35.Value = False
        DsAdjustment5.BacklightCompensation = DsBooleanAdjustmentProperty35
        DsIntegerAdjustmentProperty30.Value = 0
        DsAdjustment5.Brightness = DsIntegerAdjustmentProperty30
        DsBooleanAdjustmentProperty36.Value = False
        DsAdjustment5.ColorEnable = DsBooleanAdjustmentProperty36
        DsIntegerAdjustmentProperty31.Value = 64
        DsAdjustment5.Contrast = DsIntegerAdjustmentProperty31
        DsIntegerAdjustmentProperty32.Value = 0
        DsAdjustment5.Gain = DsIntegerAdjustmentProperty32
        DsIntegerAdjustmentProperty33.Value = 100
        DsAdjustment5.Gamma = DsIntegerAdjustmentProperty33
        DsIntegerAdjustmentProperty34.Value = 0
        DsAdjustment5.Hue = DsIntegerAdjustmentProperty34
        DsIntegerAdjustmentProperty35.Value = 64
        DsAdjustment5.Saturation = DsIntegerAdjustmentProperty35
        DsIntegerAdjustmentProperty36.Value = 8
        DsAdjustment5.Sharpness = DsIntegerAdjustmentProperty36
        DsIntegerAdjustmentProperty37.Value = 5200
        DsAdjustment5.WhiteBalance = DsIntegerAdjustmentProperty37
        Me.DsCapture1.Adjustment = DsAdjustment5
        DSVLAudioCaptureDevice7.DeviceName = "None"
        DSVLAudioCaptureDevice7.Latency = DsAudioLatency1
        Me.DsCapture1.AudioCaptureDevice = DSVLAudioCaptureDevice7
        DsAudioFormat2.Bits = CType(16, UInteger)
        DsAudioFormat2.Channels = CType(2, UInteger)
        DsAudioFormat2.InternalData = CType(resources.GetObject("AudioFormatBasic1.InternalData"), Vcl.VclBinaryData)
        DsAudioFormat2.SampleRate = CType(11025, UInteger)
        Me.DsCapture1.AudioFormat = DsAudioFormat2
        SourcePin55.ConnectionData = CType(resources.GetObject("SourcePin1.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.AudioOutputPin = SourcePin55
        Me.DsCapture1.AudioPreview = DsAudioPreview7
        DsSwitches6.InternalData = CType(resources.GetObject("DsSwitches1.InternalData"), Vcl.VclBinaryData)
        DsSwitches6.LinkRelated = True
        Me.DsCapture1.AudioSources = DsSwitches6
        DsCameraControlProperty17.Value = -4
        DsCameraControl3.Exposure = DsCameraControlProperty17
        DsCameraControlProperty18.Value = 0
        DsCameraControl3.Focus = DsCameraControlProperty18
        DsCameraControlProperty19.Value = 0
        DsCameraControl3.Iris = DsCameraControlProperty19
        DsCameraControlProperty20.Value = 0
        DsCameraControl3.Pan = DsCameraControlProperty20
        DsCameraControlProperty21.Value = 0
        DsCameraControl3.Roll = DsCameraControlProperty21
        DsCameraControlProperty22.Value = 0
        DsCameraControl3.Tilt = DsCameraControlProperty22
        DsCameraControlProperty23.Value = 0
        DsCameraControl3.Zoom = DsCameraControlProperty23
        Me.DsCapture1.CameraControl = DsCameraControl3
        SourcePin56.ConnectionData = CType(resources.GetObject("SourcePin2.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.CaptionOutputPin = SourcePin56
        Me.DsCapture1.ClosedCaptions = ClosedCaptions3
        Me.DsCapture1.Enabled = False
        StatePin6.ConnectionData = CType(resources.GetObject("StatePin1.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.EnablePin = StatePin6
        CaptureFrameRate1.Rate = 30.0R
        Me.DsCapture1.FrameRate = CaptureFrameRate1
        SourcePin52.ConnectionData = CType(resources.GetObject("SourcePin3.ConnectionData"), OpenWire.PinConnections)
        DsCaptureGraph1.GraphPin = SourcePin52
        Me.DsCapture1.Graph = DsCaptureGraph1
        SourcePin53.ConnectionData = CType(resources.GetObject("SourcePin4.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.OutputPin = SourcePin53
        DsTVTuner1.Channel = -1
        DsTVTuner1.CountryCode = -1
        DsTVTuner1.InputIndex = -1
        DsTVTuner1.TuningSpace = -1
        Me.DsCapture1.TVTuner = DsTVTuner1
        DsVideoCaptureDevice1.DeviceName = "None"
        DsVideoCaptureDevice1.InternalData = CType(resources.GetObject("DsVideoCaptureDevice1.InternalData"), Vcl.VclBinaryData)
        Me.DsCapture1.VideoCaptureDevice = DsVideoCaptureDevice1
        SourcePin57.ConnectionData = CType(resources.GetObject("SourcePin5.ConnectionData"), OpenWire.PinConnections)
        DsVideoPreview8.PreviewPin = SourcePin57
        Me.DsCapture1.VideoPreview = DsVideoPreview8
        OptionalVideoSize1.Height = CType(240, UInteger)
        OptionalVideoSize1.Width = CType(320, UInteger)
        Me.DsCapture1.VideoSize = OptionalVideoSize1
        DsSwitches7.InternalData = CType(resources.GetObject("DsSwitches2.InternalData"), Vcl.VclBinaryData)
        DsSwitches7.LinkRelated = True
        Me.DsCapture1.VideoSources = DsSwitches7
        '
        'DsVideoLogger1
        '
        Me.DsVideoLogger1.AudioCompression = DsAudioCompression2
        SinkPin37.ConnectionData = CType(resources.GetObject("SinkPin1.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.AudioInputPin = SinkPin37
        Me.DsVideoLogger1.Enabled = False
        SinkPin38.ConnectionData = CType(resources.GetObject("SinkPin2.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.EnablePin = SinkPin38
        SinkPin39.ConnectionData = CType(resources.GetObject("SinkPin3.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.FileNamePin = SinkPin39
        SourcePin64.ConnectionData = CType(resources.GetObject("SourcePin6.ConnectionData"), OpenWire.PinConnections)
        DsGraph7.GraphPin = SourcePin64
        Me.DsVideoLogger1.Graph = DsGraph7
        SinkPin41.ConnectionData = CType(resources.GetObject("SinkPin4.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.InputPin = SinkPin41
        SinkPin42.ConnectionData = CType(resources.GetObject("SinkPin5.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.TextInputPin = SinkPin42
        Threading10.Enabled = True
        ThreadingQueue10.Size = CType(2000, UInteger)
        Threading10.Queue = ThreadingQueue10
        Me.DsVideoLogger1.Threading = Threading10
        Me.DsVideoLogger1.VideoCompression = DsVideoCompression2
        '
        'Resize1
        '
        Me.Resize1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        SinkPin47.ConnectionData = CType(resources.GetObject("SinkPin6.ConnectionData"), OpenWire.PinConnections)
        Me.Resize1.EnablePin = SinkPin47
        Me.Resize1.Height = CType(180, UInteger)
        SinkPin48.ConnectionData = CType(resources.GetObject("SinkPin7.ConnectionData"), OpenWire.PinConnections)
        Me.Resize1.InputPin = SinkPin48
        SourcePin67.ConnectionData = CType(resources.GetObject("SourcePin7.ConnectionData"), OpenWire.PinConnections)
        Me.Resize1.OutputPin = SourcePin67
        OutputRegion2.Height = CType(180, UShort)
        OutputRegion2.Left = CType(0, UShort)
        OutputRegion2.Top = CType(0, UShort)
        OutputRegion2.Width = CType(240, UShort)
        Me.Resize1.OutputRegion = OutputRegion2
        Threading11.Enabled = True
        ThreadingQueue11.Size = CType(2000, UInteger)
        Threading11.Queue = ThreadingQueue11
        Me.Resize1.Threading = Threading11
        Me.Resize1.Width = CType(240, UInteger)
        OptionalRectRegion1.Height = CType(50, UShort)
        OptionalRectRegion1.Left = CType(0, UShort)
        OptionalRectRegion1.Top = CType(0, UShort)
        OptionalRectRegion1.Width = CType(50, UShort)
        Me.Resize1.WorkArea = OptionalRectRegion1
        '
        'DsVideoPlayer1
        '
        SourcePin65.ConnectionData = CType(resources.GetObject("SourcePin8.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.AudioOutputPin = SourcePin65
        Me.DsVideoPlayer1.AudioPreview = DsAudioPreview8
        SinkPin45.ConnectionData = CType(resources.GetObject("SinkPin8.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.ClockPin = SinkPin45
        Me.DsVideoPlayer1.Enabled = False
        StatePin7.ConnectionData = CType(resources.GetObject("StatePin2.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.EnablePin = StatePin7
        SinkPin46.ConnectionData = CType(resources.GetObject("SinkPin9.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.FileNamePin = SinkPin46
        SourcePin68.ConnectionData = CType(resources.GetObject("SourcePin9.ConnectionData"), OpenWire.PinConnections)
        DsGraph8.GraphPin = SourcePin68
        Me.DsVideoPlayer1.Graph = DsGraph8
        SourcePin58.ConnectionData = CType(resources.GetObject("SourcePin10.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.OutputPin = SourcePin58
        StatePin8.ConnectionData = CType(resources.GetObject("StatePin3.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.PausePin = StatePin8
        DsPlaybackPrefill2.Interval = 0
        Me.DsVideoPlayer1.PlaybackPrefill = DsPlaybackPrefill2
        DsPlaybackRate2.Rate = 1.0R
        Me.DsVideoPlayer1.PlaybackRate = DsPlaybackRate2
        StatePin9.ConnectionData = CType(resources.GetObject("StatePin4.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.ProgressPin = StatePin9
        SourcePin59.ConnectionData = CType(resources.GetObject("SourcePin11.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.RawAudioOutputPin = SourcePin59
        SourcePin60.ConnectionData = CType(resources.GetObject("SourcePin12.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.RawOutputPin = SourcePin60
        SourcePin61.ConnectionData = CType(resources.GetObject("SourcePin13.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.TextOutputPin = SourcePin61
        SourcePin69.ConnectionData = CType(resources.GetObject("SourcePin14.ConnectionData"), OpenWire.PinConnections)
        DsVideoPreview9.PreviewPin = SourcePin69
        Me.DsVideoPlayer1.VideoPreview = DsVideoPreview9
        '
        'DsVideoPreviewDock1
        '
        Me.DsVideoPreviewDock1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DsVideoPreviewDock1.InternalData = CType(resources.GetObject("DsVideoPreviewDock1.InternalData"), Vcl.VclBinaryData)
        Me.DsVideoPreviewDock1.Location = New System.Drawing.Point(36, 12)
        Me.DsVideoPreviewDock1.Name = "DsVideoPreviewDock1"
        SinkPin49.ConnectionData = CType(resources.GetObject("SinkPin10.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPreviewDock1.PreviewPin = SinkPin49
        Me.DsVideoPreviewDock1.Size = New System.Drawing.Size(320, 240)
        Me.DsVideoPreviewDock1.Stretch = True
        Me.DsVideoPreviewDock1.TabIndex = 121
        Me.DsVideoPreviewDock1.Text = "DsVideoPreviewDock1"
        '
        'Form_Camera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 362)
        Me.Controls.Add(Me.DsVideoPreviewDock1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Camera"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Camera"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCapture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVideoLogger1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Resize1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVideoPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVideoPreviewDock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DsCapture1 As Mitov.VideoLab.DSCapture
    Friend WithEvents DsVideoLogger1 As Mitov.VideoLab.DSVideoLogger
    Friend WithEvents Resize1 As Mitov.VideoLab.Resize
    Friend WithEvents DsVideoPlayer1 As Mitov.VideoLab.DSVideoPlayer
    Friend WithEvents DsVideoPreviewDock1 As Mitov.VideoLab.DSVideoPreviewDock
End Class
