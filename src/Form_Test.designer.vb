Partial Class Form_Test
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Test))
        Dim SinkPin1 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim DsAudioCompression1 As Mitov.AudioLab.DSAudioCompression = New Mitov.AudioLab.DSAudioCompression()
        Dim SinkPin2 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim SinkPin3 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim SinkPin4 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim DsGraph1 As Mitov.AudioLab.DSGraph = New Mitov.AudioLab.DSGraph()
        Dim SourcePin1 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim SinkPin5 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim SinkPin6 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim Threading1 As Mitov.SignalLab.Threading = New Mitov.SignalLab.Threading()
        Dim ThreadingQueue1 As Mitov.SignalLab.ThreadingQueue = New Mitov.SignalLab.ThreadingQueue()
        Dim DsVideoCompression1 As Mitov.VideoLab.DSVideoCompression = New Mitov.VideoLab.DSVideoCompression()
        Dim SinkPin7 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim SinkPin8 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim SourcePin2 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim OutputRegion1 As Mitov.VideoLab.OutputRegion = New Mitov.VideoLab.OutputRegion()
        Dim Threading2 As Mitov.SignalLab.Threading = New Mitov.SignalLab.Threading()
        Dim ThreadingQueue2 As Mitov.SignalLab.ThreadingQueue = New Mitov.SignalLab.ThreadingQueue()
        Dim OptionalRectRegion1 As Mitov.VideoLab.OptionalRectRegion = New Mitov.VideoLab.OptionalRectRegion()
        Dim SourcePin3 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim DsAudioPreview1 As Mitov.VideoLab.DSAudioPreview = New Mitov.VideoLab.DSAudioPreview()
        Dim SinkPin9 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim StatePin1 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin()
        Dim SinkPin10 As OpenWire.Proxy.SinkPin = New OpenWire.Proxy.SinkPin()
        Dim DsGraph2 As Mitov.AudioLab.DSGraph = New Mitov.AudioLab.DSGraph()
        Dim SourcePin4 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim SourcePin5 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim StatePin2 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin()
        Dim DsPlaybackPrefill1 As Mitov.AudioLab.DSPlaybackPrefill = New Mitov.AudioLab.DSPlaybackPrefill()
        Dim DsPlaybackRate1 As Mitov.AudioLab.DSPlaybackRate = New Mitov.AudioLab.DSPlaybackRate()
        Dim StatePin3 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin()
        Dim SourcePin6 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim SourcePin7 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim SourcePin8 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim DsVideoPreview1 As Mitov.VideoLab.DSVideoPreview = New Mitov.VideoLab.DSVideoPreview()
        Dim SourcePin9 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim DsAdjustment1 As Mitov.VideoLab.DSAdjustment = New Mitov.VideoLab.DSAdjustment()
        Dim DSBooleanAdjustmentProperty1 As Mitov.VideoLab.DSBooleanAdjustmentProperty = New Mitov.VideoLab.DSBooleanAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty1 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSBooleanAdjustmentProperty2 As Mitov.VideoLab.DSBooleanAdjustmentProperty = New Mitov.VideoLab.DSBooleanAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty2 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty3 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty4 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty5 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty6 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty7 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty8 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DsVLAudioCaptureDevice1 As Mitov.VideoLab.DSVLAudioCaptureDevice = New Mitov.VideoLab.DSVLAudioCaptureDevice()
        Dim DsAudioLatency1 As Mitov.AudioLab.DSAudioLatency = New Mitov.AudioLab.DSAudioLatency()
        Dim AudioFormatBasic1 As Mitov.AudioLab.AudioFormatBasic = New Mitov.AudioLab.AudioFormatBasic()
        Dim SourcePin10 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim DsAudioPreview2 As Mitov.VideoLab.DSAudioPreview = New Mitov.VideoLab.DSAudioPreview()
        Dim DsSwitches1 As Mitov.AudioLab.DSSwitches = New Mitov.AudioLab.DSSwitches()
        Dim DsCameraControl1 As Mitov.VideoLab.DSCameraControl = New Mitov.VideoLab.DSCameraControl()
        Dim DSCameraControlProperty1 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty()
        Dim DSCameraControlProperty2 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty()
        Dim DSCameraControlProperty3 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty()
        Dim DSCameraControlProperty4 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty()
        Dim DSCameraControlProperty5 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty()
        Dim DSCameraControlProperty6 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty()
        Dim DSCameraControlProperty7 As Mitov.VideoLab.DSCameraControlProperty = New Mitov.VideoLab.DSCameraControlProperty()
        Dim SourcePin11 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim ClosedCaptions1 As Mitov.VideoLab.ClosedCaptions = New Mitov.VideoLab.ClosedCaptions()
        Dim StatePin4 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin()
        Dim CaptureFrameRate1 As Mitov.VideoLab.CaptureFrameRate = New Mitov.VideoLab.CaptureFrameRate()
        Dim DsCaptureGraph1 As Mitov.VideoLab.DSCaptureGraph = New Mitov.VideoLab.DSCaptureGraph()
        Dim SourcePin12 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim SourcePin13 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim DsTVTuner1 As Mitov.VideoLab.DSTVTuner = New Mitov.VideoLab.DSTVTuner()
        Dim DsVideoCaptureDevice1 As Mitov.VideoLab.DSVideoCaptureDevice = New Mitov.VideoLab.DSVideoCaptureDevice()
        Dim DsVideoPreview2 As Mitov.VideoLab.DSVideoPreview = New Mitov.VideoLab.DSVideoPreview()
        Dim SourcePin14 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        Dim OptionalVideoSize1 As Mitov.VideoLab.OptionalVideoSize = New Mitov.VideoLab.OptionalVideoSize()
        Dim DsSwitches2 As Mitov.AudioLab.DSSwitches = New Mitov.AudioLab.DSSwitches()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.Button_STEP = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Title3 = New System.Windows.Forms.Label()
        Me.ComboBox_Test01 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Test04 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Test03 = New System.Windows.Forms.TextBox()
        Me.TextBox_Test02 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Title1 = New System.Windows.Forms.Label()
        Me.Title4 = New System.Windows.Forms.Label()
        Me.Title5 = New System.Windows.Forms.Label()
        Me.Title2 = New System.Windows.Forms.Label()
        Me.Row1 = New System.Windows.Forms.Label()
        Me.Row2 = New System.Windows.Forms.Label()
        Me.Row3 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Row3_Col1_3 = New System.Windows.Forms.Label()
        Me.Row3_Col1_2 = New System.Windows.Forms.Label()
        Me.Row3_Col1_1 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Row4 = New System.Windows.Forms.Label()
        Me.Row5 = New System.Windows.Forms.Label()
        Me.Row6 = New System.Windows.Forms.Label()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Row3_Col1_6 = New System.Windows.Forms.Label()
        Me.Row3_Col1_5 = New System.Windows.Forms.Label()
        Me.Row3_Col1_4 = New System.Windows.Forms.Label()
        Me.Row7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Row3_Col2_1 = New System.Windows.Forms.Label()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.Row3_Col2_2 = New System.Windows.Forms.Label()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.Row3_Col2_3 = New System.Windows.Forms.Label()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Row3_Col2_6 = New System.Windows.Forms.Label()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Row3_Col2_5 = New System.Windows.Forms.Label()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Row3_Col2_4 = New System.Windows.Forms.Label()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.ComboBox_S2PD01 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.ComboBox_S2PD02 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Colum2 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Colum1 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.ComboBox_Semes03 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Semes02 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Semes01 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.ComboBox_Semes06 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Semes05 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Semes04 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.ComboBox_MMT04 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_MMT03 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ComboBox_MMT02 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.ComboBox_MMT01 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.ComboBox_Jamar06 = New System.Windows.Forms.ComboBox()
        Me.Row6_Col2_3 = New System.Windows.Forms.Label()
        Me.Row6_Col2_2 = New System.Windows.Forms.Label()
        Me.Row6_Col2_1 = New System.Windows.Forms.Label()
        Me.ComboBox_Jamar05 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Jamar04 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Jamar03 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Jamar02 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Jamar01 = New System.Windows.Forms.ComboBox()
        Me.Row6_Col1_3 = New System.Windows.Forms.Label()
        Me.Row6_Col1_2 = New System.Windows.Forms.Label()
        Me.Row6_Col1_1 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Row7_2 = New System.Windows.Forms.Label()
        Me.Row7_1 = New System.Windows.Forms.Label()
        Me.ComboBox_Itami02 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Itami01 = New System.Windows.Forms.ComboBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.ComboBox_solo03 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_solo02 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_solo01 = New System.Windows.Forms.ComboBox()
        Me.Row4_3 = New System.Windows.Forms.Label()
        Me.Row4_2 = New System.Windows.Forms.Label()
        Me.Row4_1 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Colum3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DsVideoPreviewDock1 = New Mitov.VideoLab.DSVideoPreviewDock(Me.components)
        Me.DsVideoLogger1 = New Mitov.VideoLab.DSVideoLogger(Me.components)
        Me.Resize1 = New Mitov.VideoLab.Resize(Me.components)
        Me.DsVideoPlayer1 = New Mitov.VideoLab.DSVideoPlayer(Me.components)
        Me.DsCapture1 = New Mitov.VideoLab.DSCapture(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVideoPreviewDock1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVideoLogger1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Resize1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVideoPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCapture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button_Close)
        Me.Panel1.Controls.Add(Me.Button_STEP)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 676)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 35)
        Me.Panel1.TabIndex = 32
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(418, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 35)
        Me.Button1.TabIndex = 112
        Me.Button1.Text = "ヘルプ"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(651, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 35)
        Me.Button2.TabIndex = 66
        Me.Button2.Text = "ビデオ録画"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Button_Close
        '
        Me.Button_Close.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button_Close.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button_Close.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Close.ForeColor = System.Drawing.Color.White
        Me.Button_Close.Location = New System.Drawing.Point(0, 0)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(150, 35)
        Me.Button_Close.TabIndex = 68
        Me.Button_Close.Text = "キャンセル"
        Me.Button_Close.UseVisualStyleBackColor = False
        '
        'Button_STEP
        '
        Me.Button_STEP.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button_STEP.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button_STEP.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_STEP.ForeColor = System.Drawing.Color.White
        Me.Button_STEP.Location = New System.Drawing.Point(837, 0)
        Me.Button_STEP.Name = "Button_STEP"
        Me.Button_STEP.Size = New System.Drawing.Size(150, 35)
        Me.Button_STEP.TabIndex = 111
        Me.Button_STEP.Text = "保存"
        Me.Button_STEP.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.Title3)
        Me.Panel2.Controls.Add(Me.ComboBox_Test01)
        Me.Panel2.Controls.Add(Me.ComboBox_Test04)
        Me.Panel2.Controls.Add(Me.TextBox_Test03)
        Me.Panel2.Controls.Add(Me.TextBox_Test02)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Title1)
        Me.Panel2.Controls.Add(Me.Title4)
        Me.Panel2.Controls.Add(Me.Title5)
        Me.Panel2.Controls.Add(Me.Title2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(987, 61)
        Me.Panel2.TabIndex = 33
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.TextBox2.Location = New System.Drawing.Point(446, 32)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(57, 20)
        Me.TextBox2.TabIndex = 19
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Title3
        '
        Me.Title3.BackColor = System.Drawing.Color.Transparent
        Me.Title3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title3.ForeColor = System.Drawing.Color.White
        Me.Title3.Location = New System.Drawing.Point(344, 28)
        Me.Title3.Name = "Title3"
        Me.Title3.Size = New System.Drawing.Size(100, 27)
        Me.Title3.TabIndex = 18
        Me.Title3.Text = "術後の月数"
        Me.Title3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Test01
        '
        Me.ComboBox_Test01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Test01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Test01.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.ComboBox_Test01.FormattingEnabled = True
        Me.ComboBox_Test01.Location = New System.Drawing.Point(120, 32)
        Me.ComboBox_Test01.Name = "ComboBox_Test01"
        Me.ComboBox_Test01.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox_Test01.TabIndex = 1
        '
        'ComboBox_Test04
        '
        Me.ComboBox_Test04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Test04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Test04.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.ComboBox_Test04.FormattingEnabled = True
        Me.ComboBox_Test04.Location = New System.Drawing.Point(271, 32)
        Me.ComboBox_Test04.Name = "ComboBox_Test04"
        Me.ComboBox_Test04.Size = New System.Drawing.Size(72, 21)
        Me.ComboBox_Test04.TabIndex = 2
        '
        'TextBox_Test03
        '
        Me.TextBox_Test03.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.TextBox_Test03.Location = New System.Drawing.Point(783, 32)
        Me.TextBox_Test03.MaxLength = 50
        Me.TextBox_Test03.Name = "TextBox_Test03"
        Me.TextBox_Test03.Size = New System.Drawing.Size(121, 20)
        Me.TextBox_Test03.TabIndex = 5
        '
        'TextBox_Test02
        '
        Me.TextBox_Test02.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.TextBox_Test02.Location = New System.Drawing.Point(577, 32)
        Me.TextBox_Test02.Name = "TextBox_Test02"
        Me.TextBox_Test02.Size = New System.Drawing.Size(121, 20)
        Me.TextBox_Test02.TabIndex = 4
        Me.TextBox_Test02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(699, 22)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "　　新規データ入力"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Title1
        '
        Me.Title1.BackColor = System.Drawing.Color.Transparent
        Me.Title1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title1.ForeColor = System.Drawing.Color.White
        Me.Title1.Location = New System.Drawing.Point(10, 28)
        Me.Title1.Name = "Title1"
        Me.Title1.Size = New System.Drawing.Size(104, 27)
        Me.Title1.TabIndex = 11
        Me.Title1.Text = "検査手"
        Me.Title1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Title4
        '
        Me.Title4.BackColor = System.Drawing.Color.Transparent
        Me.Title4.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title4.ForeColor = System.Drawing.Color.White
        Me.Title4.Location = New System.Drawing.Point(505, 28)
        Me.Title4.Name = "Title4"
        Me.Title4.Size = New System.Drawing.Size(72, 27)
        Me.Title4.TabIndex = 12
        Me.Title4.Text = "検査日"
        Me.Title4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Title5
        '
        Me.Title5.BackColor = System.Drawing.Color.Transparent
        Me.Title5.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title5.ForeColor = System.Drawing.Color.White
        Me.Title5.Location = New System.Drawing.Point(700, 28)
        Me.Title5.Name = "Title5"
        Me.Title5.Size = New System.Drawing.Size(82, 27)
        Me.Title5.TabIndex = 13
        Me.Title5.Text = "検査者"
        Me.Title5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Title2
        '
        Me.Title2.BackColor = System.Drawing.Color.Transparent
        Me.Title2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title2.ForeColor = System.Drawing.Color.White
        Me.Title2.Location = New System.Drawing.Point(197, 28)
        Me.Title2.Name = "Title2"
        Me.Title2.Size = New System.Drawing.Size(73, 27)
        Me.Title2.TabIndex = 17
        Me.Title2.Text = "検査側"
        Me.Title2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Row1
        '
        Me.Row1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Row1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Row1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Row1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row1.Location = New System.Drawing.Point(0, 0)
        Me.Row1.Name = "Row1"
        Me.Row1.Size = New System.Drawing.Size(133, 96)
        Me.Row1.TabIndex = 91
        Me.Row1.Text = "SWモノフィラメント" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Row1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row2
        '
        Me.Row2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Row2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Row2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row2.Location = New System.Drawing.Point(0, 0)
        Me.Row2.Name = "Row2"
        Me.Row2.Size = New System.Drawing.Size(133, 29)
        Me.Row2.TabIndex = 92
        Me.Row2.Text = "S2PD"
        Me.Row2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row3
        '
        Me.Row3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Row3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Row3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3.Location = New System.Drawing.Point(0, 0)
        Me.Row3.Name = "Row3"
        Me.Row3.Size = New System.Drawing.Size(133, 192)
        Me.Row3.TabIndex = 93
        Me.Row3.Text = "スタイ検査"
        Me.Row3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(193, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 115
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(147, 7)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 114
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(101, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 113
        Me.PictureBox2.TabStop = False
        '
        'Row3_Col1_3
        '
        Me.Row3_Col1_3.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col1_3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col1_3.Location = New System.Drawing.Point(2, 76)
        Me.Row3_Col1_3.Name = "Row3_Col1_3"
        Me.Row3_Col1_3.Size = New System.Drawing.Size(99, 19)
        Me.Row3_Col1_3.TabIndex = 112
        Me.Row3_Col1_3.Text = "φ5mm(小)"
        Me.Row3_Col1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row3_Col1_2
        '
        Me.Row3_Col1_2.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col1_2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col1_2.Location = New System.Drawing.Point(2, 57)
        Me.Row3_Col1_2.Name = "Row3_Col1_2"
        Me.Row3_Col1_2.Size = New System.Drawing.Size(99, 19)
        Me.Row3_Col1_2.TabIndex = 111
        Me.Row3_Col1_2.Text = "φ8mm(中)"
        Me.Row3_Col1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row3_Col1_1
        '
        Me.Row3_Col1_1.AutoEllipsis = True
        Me.Row3_Col1_1.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col1_1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col1_1.Location = New System.Drawing.Point(2, 37)
        Me.Row3_Col1_1.Name = "Row3_Col1_1"
        Me.Row3_Col1_1.Size = New System.Drawing.Size(99, 19)
        Me.Row3_Col1_1.TabIndex = 110
        Me.Row3_Col1_1.Text = "φ15mm(大)"
        Me.Row3_Col1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(192, 101)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox7.TabIndex = 118
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(146, 101)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 117
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(100, 101)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 116
        Me.PictureBox5.TabStop = False
        '
        'CheckBox9
        '
        Me.CheckBox9.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox9.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox9.Location = New System.Drawing.Point(189, 76)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox9.TabIndex = 22
        Me.CheckBox9.Text = "　　　　　　　　　　"
        Me.CheckBox9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox9.UseVisualStyleBackColor = False
        '
        'CheckBox8
        '
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox8.Location = New System.Drawing.Point(143, 76)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox8.TabIndex = 21
        Me.CheckBox8.Text = "　　　　　　　　　　"
        Me.CheckBox8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox7.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox7.Location = New System.Drawing.Point(97, 76)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox7.TabIndex = 20
        Me.CheckBox7.Text = "　　　　　　　　　　"
        Me.CheckBox7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'CheckBox6
        '
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox6.Location = New System.Drawing.Point(189, 57)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox6.TabIndex = 19
        Me.CheckBox6.Text = "　　　　　　　　　　"
        Me.CheckBox6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox5
        '
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox5.Location = New System.Drawing.Point(143, 57)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox5.TabIndex = 18
        Me.CheckBox5.Text = "　　　　　　　　　　"
        Me.CheckBox5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox4.Location = New System.Drawing.Point(97, 57)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox4.TabIndex = 17
        Me.CheckBox4.Text = "　　　　　　　　　　"
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox3.Location = New System.Drawing.Point(189, 37)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox3.TabIndex = 16
        Me.CheckBox3.Text = "　　　　　　　　　　"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox2.Location = New System.Drawing.Point(143, 37)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox2.TabIndex = 15
        Me.CheckBox2.Text = "　　　　　　　　　　"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Location = New System.Drawing.Point(97, 37)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "　　　　　"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Row4
        '
        Me.Row4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Row4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Row4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row4.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row4.Location = New System.Drawing.Point(0, 0)
        Me.Row4.Name = "Row4"
        Me.Row4.Size = New System.Drawing.Size(133, 67)
        Me.Row4.TabIndex = 137
        Me.Row4.Text = "ソラマン簡易検査"
        Me.Row4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row5
        '
        Me.Row5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Row5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Row5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row5.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row5.Location = New System.Drawing.Point(0, 0)
        Me.Row5.Name = "Row5"
        Me.Row5.Size = New System.Drawing.Size(133, 67)
        Me.Row5.TabIndex = 138
        Me.Row5.Text = "徒手筋力検査"
        Me.Row5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row6
        '
        Me.Row6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Row6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Row6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row6.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row6.Location = New System.Drawing.Point(0, 0)
        Me.Row6.Name = "Row6"
        Me.Row6.Size = New System.Drawing.Size(133, 67)
        Me.Row6.TabIndex = 139
        Me.Row6.Text = "Jamar握力計"
        Me.Row6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox18
        '
        Me.CheckBox18.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox18.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox18.Location = New System.Drawing.Point(189, 168)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox18.TabIndex = 31
        Me.CheckBox18.Text = "　　　　　　　　　　"
        Me.CheckBox18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox18.UseVisualStyleBackColor = False
        '
        'CheckBox17
        '
        Me.CheckBox17.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox17.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox17.Location = New System.Drawing.Point(143, 168)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox17.TabIndex = 30
        Me.CheckBox17.Text = "　　　　　　　　　　"
        Me.CheckBox17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox17.UseVisualStyleBackColor = False
        '
        'CheckBox16
        '
        Me.CheckBox16.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox16.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox16.Location = New System.Drawing.Point(97, 168)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox16.TabIndex = 29
        Me.CheckBox16.Text = "　　　　　　　　　　"
        Me.CheckBox16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox16.UseVisualStyleBackColor = False
        '
        'CheckBox15
        '
        Me.CheckBox15.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox15.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox15.Location = New System.Drawing.Point(189, 149)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox15.TabIndex = 28
        Me.CheckBox15.Text = "　　　　　　　　　　"
        Me.CheckBox15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'CheckBox14
        '
        Me.CheckBox14.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox14.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox14.Location = New System.Drawing.Point(143, 149)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox14.TabIndex = 27
        Me.CheckBox14.Text = "　　　　　　　　　　"
        Me.CheckBox14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'CheckBox13
        '
        Me.CheckBox13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox13.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox13.Location = New System.Drawing.Point(97, 149)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox13.TabIndex = 26
        Me.CheckBox13.Text = "　　　　　　　　　　"
        Me.CheckBox13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'CheckBox12
        '
        Me.CheckBox12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox12.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox12.Location = New System.Drawing.Point(189, 129)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox12.TabIndex = 25
        Me.CheckBox12.Text = "　　　　　　　　　　"
        Me.CheckBox12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'CheckBox11
        '
        Me.CheckBox11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox11.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox11.Location = New System.Drawing.Point(143, 129)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox11.TabIndex = 24
        Me.CheckBox11.Text = "　　　　　　　　　　"
        Me.CheckBox11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox10.Location = New System.Drawing.Point(97, 129)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox10.TabIndex = 23
        Me.CheckBox10.Text = "　　　　　"
        Me.CheckBox10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'Row3_Col1_6
        '
        Me.Row3_Col1_6.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col1_6.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col1_6.Location = New System.Drawing.Point(2, 168)
        Me.Row3_Col1_6.Name = "Row3_Col1_6"
        Me.Row3_Col1_6.Size = New System.Drawing.Size(99, 19)
        Me.Row3_Col1_6.TabIndex = 142
        Me.Row3_Col1_6.Text = "　5mm(小)"
        Me.Row3_Col1_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row3_Col1_5
        '
        Me.Row3_Col1_5.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col1_5.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col1_5.Location = New System.Drawing.Point(2, 149)
        Me.Row3_Col1_5.Name = "Row3_Col1_5"
        Me.Row3_Col1_5.Size = New System.Drawing.Size(99, 19)
        Me.Row3_Col1_5.TabIndex = 141
        Me.Row3_Col1_5.Text = "　8mm(中)"
        Me.Row3_Col1_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row3_Col1_4
        '
        Me.Row3_Col1_4.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col1_4.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col1_4.Location = New System.Drawing.Point(2, 129)
        Me.Row3_Col1_4.Name = "Row3_Col1_4"
        Me.Row3_Col1_4.Size = New System.Drawing.Size(99, 19)
        Me.Row3_Col1_4.TabIndex = 140
        Me.Row3_Col1_4.Text = "　15mm(大)"
        Me.Row3_Col1_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row7
        '
        Me.Row7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Row7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Row7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row7.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row7.Location = New System.Drawing.Point(0, 0)
        Me.Row7.Name = "Row7"
        Me.Row7.Size = New System.Drawing.Size(134, 43)
        Me.Row7.TabIndex = 152
        Me.Row7.Text = "痛み" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不快感"
        Me.Row7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.Row3_Col1_1)
        Me.Panel3.Controls.Add(Me.CheckBox18)
        Me.Panel3.Controls.Add(Me.Row3_Col1_2)
        Me.Panel3.Controls.Add(Me.CheckBox17)
        Me.Panel3.Controls.Add(Me.Row3_Col1_3)
        Me.Panel3.Controls.Add(Me.CheckBox16)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.CheckBox15)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.CheckBox14)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Controls.Add(Me.CheckBox13)
        Me.Panel3.Controls.Add(Me.PictureBox6)
        Me.Panel3.Controls.Add(Me.CheckBox12)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.CheckBox11)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.CheckBox10)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.Row3_Col1_6)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.Row3_Col1_5)
        Me.Panel3.Controls.Add(Me.CheckBox4)
        Me.Panel3.Controls.Add(Me.Row3_Col1_4)
        Me.Panel3.Controls.Add(Me.CheckBox5)
        Me.Panel3.Controls.Add(Me.CheckBox6)
        Me.Panel3.Controls.Add(Me.CheckBox7)
        Me.Panel3.Controls.Add(Me.CheckBox8)
        Me.Panel3.Controls.Add(Me.CheckBox9)
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel3.Location = New System.Drawing.Point(161, 222)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(238, 194)
        Me.Panel3.TabIndex = 104
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PictureBox8)
        Me.Panel4.Controls.Add(Me.Row3_Col2_1)
        Me.Panel4.Controls.Add(Me.CheckBox37)
        Me.Panel4.Controls.Add(Me.Row3_Col2_2)
        Me.Panel4.Controls.Add(Me.CheckBox36)
        Me.Panel4.Controls.Add(Me.Row3_Col2_3)
        Me.Panel4.Controls.Add(Me.CheckBox35)
        Me.Panel4.Controls.Add(Me.PictureBox9)
        Me.Panel4.Controls.Add(Me.CheckBox34)
        Me.Panel4.Controls.Add(Me.PictureBox10)
        Me.Panel4.Controls.Add(Me.CheckBox33)
        Me.Panel4.Controls.Add(Me.PictureBox11)
        Me.Panel4.Controls.Add(Me.CheckBox32)
        Me.Panel4.Controls.Add(Me.PictureBox12)
        Me.Panel4.Controls.Add(Me.CheckBox31)
        Me.Panel4.Controls.Add(Me.PictureBox13)
        Me.Panel4.Controls.Add(Me.CheckBox30)
        Me.Panel4.Controls.Add(Me.CheckBox20)
        Me.Panel4.Controls.Add(Me.CheckBox29)
        Me.Panel4.Controls.Add(Me.CheckBox21)
        Me.Panel4.Controls.Add(Me.Row3_Col2_6)
        Me.Panel4.Controls.Add(Me.CheckBox22)
        Me.Panel4.Controls.Add(Me.Row3_Col2_5)
        Me.Panel4.Controls.Add(Me.CheckBox23)
        Me.Panel4.Controls.Add(Me.Row3_Col2_4)
        Me.Panel4.Controls.Add(Me.CheckBox24)
        Me.Panel4.Controls.Add(Me.CheckBox25)
        Me.Panel4.Controls.Add(Me.CheckBox26)
        Me.Panel4.Controls.Add(Me.CheckBox27)
        Me.Panel4.Controls.Add(Me.CheckBox28)
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel4.Location = New System.Drawing.Point(398, 222)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(238, 194)
        Me.Panel4.TabIndex = 105
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(102, 7)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 113
        Me.PictureBox8.TabStop = False
        '
        'Row3_Col2_1
        '
        Me.Row3_Col2_1.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col2_1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col2_1.Location = New System.Drawing.Point(4, 37)
        Me.Row3_Col2_1.Name = "Row3_Col2_1"
        Me.Row3_Col2_1.Size = New System.Drawing.Size(97, 19)
        Me.Row3_Col2_1.TabIndex = 110
        Me.Row3_Col2_1.Text = "φ15mm(大)"
        Me.Row3_Col2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox37
        '
        Me.CheckBox37.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox37.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox37.Location = New System.Drawing.Point(190, 168)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox37.TabIndex = 49
        Me.CheckBox37.Text = "　　　　　　　　　　"
        Me.CheckBox37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox37.UseVisualStyleBackColor = False
        '
        'Row3_Col2_2
        '
        Me.Row3_Col2_2.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col2_2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col2_2.Location = New System.Drawing.Point(4, 57)
        Me.Row3_Col2_2.Name = "Row3_Col2_2"
        Me.Row3_Col2_2.Size = New System.Drawing.Size(97, 19)
        Me.Row3_Col2_2.TabIndex = 111
        Me.Row3_Col2_2.Text = "φ8mm(中)"
        Me.Row3_Col2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox36
        '
        Me.CheckBox36.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox36.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox36.Location = New System.Drawing.Point(144, 168)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox36.TabIndex = 48
        Me.CheckBox36.Text = "　　　　　　　　　　"
        Me.CheckBox36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox36.UseVisualStyleBackColor = False
        '
        'Row3_Col2_3
        '
        Me.Row3_Col2_3.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col2_3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col2_3.Location = New System.Drawing.Point(4, 76)
        Me.Row3_Col2_3.Name = "Row3_Col2_3"
        Me.Row3_Col2_3.Size = New System.Drawing.Size(97, 19)
        Me.Row3_Col2_3.TabIndex = 112
        Me.Row3_Col2_3.Text = "φ5mm(小)"
        Me.Row3_Col2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox35
        '
        Me.CheckBox35.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox35.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox35.Location = New System.Drawing.Point(98, 168)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox35.TabIndex = 47
        Me.CheckBox35.Text = "　　　　　　　　　　"
        Me.CheckBox35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox35.UseVisualStyleBackColor = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(148, 7)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 114
        Me.PictureBox9.TabStop = False
        '
        'CheckBox34
        '
        Me.CheckBox34.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox34.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox34.Location = New System.Drawing.Point(190, 149)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox34.TabIndex = 46
        Me.CheckBox34.Text = "　　　　　　　　　　"
        Me.CheckBox34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox34.UseVisualStyleBackColor = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(194, 7)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 115
        Me.PictureBox10.TabStop = False
        '
        'CheckBox33
        '
        Me.CheckBox33.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox33.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox33.Location = New System.Drawing.Point(144, 149)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox33.TabIndex = 45
        Me.CheckBox33.Text = "　　　　　　　　　　"
        Me.CheckBox33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox33.UseVisualStyleBackColor = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(101, 101)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox11.TabIndex = 116
        Me.PictureBox11.TabStop = False
        '
        'CheckBox32
        '
        Me.CheckBox32.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox32.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox32.Location = New System.Drawing.Point(98, 149)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox32.TabIndex = 44
        Me.CheckBox32.Text = "　　　　　　　　　　"
        Me.CheckBox32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox32.UseVisualStyleBackColor = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(147, 101)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox12.TabIndex = 117
        Me.PictureBox12.TabStop = False
        '
        'CheckBox31
        '
        Me.CheckBox31.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox31.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox31.Location = New System.Drawing.Point(190, 129)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox31.TabIndex = 43
        Me.CheckBox31.Text = "　　　　　　　　　　"
        Me.CheckBox31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox31.UseVisualStyleBackColor = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(193, 101)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox13.TabIndex = 118
        Me.PictureBox13.TabStop = False
        '
        'CheckBox30
        '
        Me.CheckBox30.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox30.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox30.Location = New System.Drawing.Point(144, 129)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox30.TabIndex = 42
        Me.CheckBox30.Text = "　　　　　　　　　　"
        Me.CheckBox30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox30.UseVisualStyleBackColor = False
        '
        'CheckBox20
        '
        Me.CheckBox20.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox20.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox20.Location = New System.Drawing.Point(98, 37)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox20.TabIndex = 32
        Me.CheckBox20.Text = "　　　　　"
        Me.CheckBox20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox20.UseVisualStyleBackColor = False
        '
        'CheckBox29
        '
        Me.CheckBox29.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox29.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox29.Location = New System.Drawing.Point(98, 129)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox29.TabIndex = 41
        Me.CheckBox29.Text = "　　　　　"
        Me.CheckBox29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox29.UseVisualStyleBackColor = False
        '
        'CheckBox21
        '
        Me.CheckBox21.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox21.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox21.Location = New System.Drawing.Point(144, 37)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox21.TabIndex = 33
        Me.CheckBox21.Text = "　　　　　　　　　　"
        Me.CheckBox21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox21.UseVisualStyleBackColor = False
        '
        'Row3_Col2_6
        '
        Me.Row3_Col2_6.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col2_6.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col2_6.Location = New System.Drawing.Point(4, 168)
        Me.Row3_Col2_6.Name = "Row3_Col2_6"
        Me.Row3_Col2_6.Size = New System.Drawing.Size(97, 19)
        Me.Row3_Col2_6.TabIndex = 142
        Me.Row3_Col2_6.Text = "　5mm(小)"
        Me.Row3_Col2_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox22
        '
        Me.CheckBox22.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox22.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox22.Location = New System.Drawing.Point(190, 37)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox22.TabIndex = 34
        Me.CheckBox22.Text = "　　　　　　　　　　"
        Me.CheckBox22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox22.UseVisualStyleBackColor = False
        '
        'Row3_Col2_5
        '
        Me.Row3_Col2_5.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col2_5.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col2_5.Location = New System.Drawing.Point(4, 149)
        Me.Row3_Col2_5.Name = "Row3_Col2_5"
        Me.Row3_Col2_5.Size = New System.Drawing.Size(97, 19)
        Me.Row3_Col2_5.TabIndex = 141
        Me.Row3_Col2_5.Text = "　8mm(中)"
        Me.Row3_Col2_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox23
        '
        Me.CheckBox23.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox23.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox23.Location = New System.Drawing.Point(98, 57)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox23.TabIndex = 35
        Me.CheckBox23.Text = "　　　　　　　　　　"
        Me.CheckBox23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox23.UseVisualStyleBackColor = False
        '
        'Row3_Col2_4
        '
        Me.Row3_Col2_4.BackColor = System.Drawing.Color.Transparent
        Me.Row3_Col2_4.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row3_Col2_4.Location = New System.Drawing.Point(4, 129)
        Me.Row3_Col2_4.Name = "Row3_Col2_4"
        Me.Row3_Col2_4.Size = New System.Drawing.Size(97, 19)
        Me.Row3_Col2_4.TabIndex = 140
        Me.Row3_Col2_4.Text = "　15mm(大)"
        Me.Row3_Col2_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox24
        '
        Me.CheckBox24.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox24.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox24.Location = New System.Drawing.Point(144, 57)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox24.TabIndex = 36
        Me.CheckBox24.Text = "　　　　　　　　　　"
        Me.CheckBox24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox24.UseVisualStyleBackColor = False
        '
        'CheckBox25
        '
        Me.CheckBox25.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox25.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox25.Location = New System.Drawing.Point(190, 57)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox25.TabIndex = 37
        Me.CheckBox25.Text = "　　　　　　　　　　"
        Me.CheckBox25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox25.UseVisualStyleBackColor = False
        '
        'CheckBox26
        '
        Me.CheckBox26.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox26.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox26.Location = New System.Drawing.Point(98, 76)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox26.TabIndex = 38
        Me.CheckBox26.Text = "　　　　　　　　　　"
        Me.CheckBox26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox26.UseVisualStyleBackColor = False
        '
        'CheckBox27
        '
        Me.CheckBox27.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox27.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox27.Location = New System.Drawing.Point(144, 76)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox27.TabIndex = 39
        Me.CheckBox27.Text = "　　　　　　　　　　"
        Me.CheckBox27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox27.UseVisualStyleBackColor = False
        '
        'CheckBox28
        '
        Me.CheckBox28.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox28.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox28.Location = New System.Drawing.Point(190, 76)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(34, 19)
        Me.CheckBox28.TabIndex = 40
        Me.CheckBox28.Text = "　　　　　　　　　　"
        Me.CheckBox28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox28.UseVisualStyleBackColor = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.BorderColor = System.Drawing.Color.White
        Me.RectangleShape1.CornerRadius = 10
        Me.RectangleShape1.Location = New System.Drawing.Point(5, 64)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(974, 607)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape2.BorderColor = System.Drawing.Color.White
        Me.RectangleShape2.CornerRadius = 10
        Me.RectangleShape2.Location = New System.Drawing.Point(15, 74)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(953, 592)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(987, 711)
        Me.ShapeContainer1.TabIndex = 188
        Me.ShapeContainer1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Row1)
        Me.Panel5.Location = New System.Drawing.Point(27, 95)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(135, 98)
        Me.Panel5.TabIndex = 189
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Row2)
        Me.Panel6.Location = New System.Drawing.Point(27, 192)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(135, 31)
        Me.Panel6.TabIndex = 190
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Row3)
        Me.Panel7.Location = New System.Drawing.Point(27, 222)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(135, 194)
        Me.Panel7.TabIndex = 191
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Row4)
        Me.Panel8.Location = New System.Drawing.Point(27, 415)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(135, 69)
        Me.Panel8.TabIndex = 192
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Row5)
        Me.Panel9.Location = New System.Drawing.Point(27, 483)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(135, 69)
        Me.Panel9.TabIndex = 193
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Row6)
        Me.Panel10.Location = New System.Drawing.Point(27, 551)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(135, 69)
        Me.Panel10.TabIndex = 194
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Row7)
        Me.Panel11.Location = New System.Drawing.Point(27, 619)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(136, 45)
        Me.Panel11.TabIndex = 195
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Location = New System.Drawing.Point(27, 76)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(135, 21)
        Me.Panel12.TabIndex = 196
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.ComboBox_S2PD01)
        Me.Panel13.Controls.Add(Me.Label35)
        Me.Panel13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel13.Location = New System.Drawing.Point(161, 191)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(238, 32)
        Me.Panel13.TabIndex = 102
        '
        'ComboBox_S2PD01
        '
        Me.ComboBox_S2PD01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_S2PD01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_S2PD01.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_S2PD01.FormattingEnabled = True
        Me.ComboBox_S2PD01.Location = New System.Drawing.Point(64, 4)
        Me.ComboBox_S2PD01.Name = "ComboBox_S2PD01"
        Me.ComboBox_S2PD01.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_S2PD01.TabIndex = 12
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(35, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(28, 20)
        Me.Label35.TabIndex = 102
        Me.Label35.Text = "G"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.ComboBox_S2PD02)
        Me.Panel14.Controls.Add(Me.Label36)
        Me.Panel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel14.Location = New System.Drawing.Point(398, 191)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(238, 32)
        Me.Panel14.TabIndex = 103
        '
        'ComboBox_S2PD02
        '
        Me.ComboBox_S2PD02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_S2PD02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_S2PD02.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_S2PD02.FormattingEnabled = True
        Me.ComboBox_S2PD02.Location = New System.Drawing.Point(68, 4)
        Me.ComboBox_S2PD02.Name = "ComboBox_S2PD02"
        Me.ComboBox_S2PD02.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_S2PD02.TabIndex = 13
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(42, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 20)
        Me.Label36.TabIndex = 103
        Me.Label36.Text = "H"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Colum2)
        Me.Panel15.Location = New System.Drawing.Point(398, 76)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(238, 21)
        Me.Panel15.TabIndex = 200
        '
        'Colum2
        '
        Me.Colum2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Colum2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Colum2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Colum2.Location = New System.Drawing.Point(0, 0)
        Me.Colum2.Name = "Colum2"
        Me.Colum2.Size = New System.Drawing.Size(236, 19)
        Me.Colum2.TabIndex = 94
        Me.Colum2.Text = "尺骨神経"
        Me.Colum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Colum1)
        Me.Panel16.Location = New System.Drawing.Point(161, 76)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(238, 21)
        Me.Panel16.TabIndex = 199
        '
        'Colum1
        '
        Me.Colum1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Colum1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Colum1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Colum1.Location = New System.Drawing.Point(0, 0)
        Me.Colum1.Name = "Colum1"
        Me.Colum1.Size = New System.Drawing.Size(236, 19)
        Me.Colum1.TabIndex = 93
        Me.Colum1.Text = "正中神経"
        Me.Colum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.ComboBox_Semes03)
        Me.Panel17.Controls.Add(Me.ComboBox_Semes02)
        Me.Panel17.Controls.Add(Me.ComboBox_Semes01)
        Me.Panel17.Controls.Add(Me.Label29)
        Me.Panel17.Controls.Add(Me.Label30)
        Me.Panel17.Controls.Add(Me.Label31)
        Me.Panel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel17.Location = New System.Drawing.Point(161, 96)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(238, 97)
        Me.Panel17.TabIndex = 100
        '
        'ComboBox_Semes03
        '
        Me.ComboBox_Semes03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Semes03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Semes03.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Semes03.FormattingEnabled = True
        Me.ComboBox_Semes03.Location = New System.Drawing.Point(64, 59)
        Me.ComboBox_Semes03.Name = "ComboBox_Semes03"
        Me.ComboBox_Semes03.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Semes03.TabIndex = 8
        '
        'ComboBox_Semes02
        '
        Me.ComboBox_Semes02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Semes02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Semes02.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Semes02.FormattingEnabled = True
        Me.ComboBox_Semes02.Location = New System.Drawing.Point(64, 38)
        Me.ComboBox_Semes02.Name = "ComboBox_Semes02"
        Me.ComboBox_Semes02.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Semes02.TabIndex = 7
        '
        'ComboBox_Semes01
        '
        Me.ComboBox_Semes01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Semes01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Semes01.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Semes01.FormattingEnabled = True
        Me.ComboBox_Semes01.Location = New System.Drawing.Point(64, 17)
        Me.ComboBox_Semes01.Name = "ComboBox_Semes01"
        Me.ComboBox_Semes01.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_Semes01.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(35, 59)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(28, 20)
        Me.Label29.TabIndex = 95
        Me.Label29.Text = "C"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(35, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(28, 20)
        Me.Label30.TabIndex = 94
        Me.Label30.Text = "B"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(35, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(28, 20)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "A"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.ComboBox_Semes06)
        Me.Panel18.Controls.Add(Me.ComboBox_Semes05)
        Me.Panel18.Controls.Add(Me.ComboBox_Semes04)
        Me.Panel18.Controls.Add(Me.Label32)
        Me.Panel18.Controls.Add(Me.Label33)
        Me.Panel18.Controls.Add(Me.Label34)
        Me.Panel18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel18.Location = New System.Drawing.Point(398, 96)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(238, 97)
        Me.Panel18.TabIndex = 101
        '
        'ComboBox_Semes06
        '
        Me.ComboBox_Semes06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Semes06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Semes06.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Semes06.FormattingEnabled = True
        Me.ComboBox_Semes06.Location = New System.Drawing.Point(68, 59)
        Me.ComboBox_Semes06.Name = "ComboBox_Semes06"
        Me.ComboBox_Semes06.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_Semes06.TabIndex = 11
        '
        'ComboBox_Semes05
        '
        Me.ComboBox_Semes05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Semes05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Semes05.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Semes05.FormattingEnabled = True
        Me.ComboBox_Semes05.Location = New System.Drawing.Point(68, 38)
        Me.ComboBox_Semes05.Name = "ComboBox_Semes05"
        Me.ComboBox_Semes05.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_Semes05.TabIndex = 10
        '
        'ComboBox_Semes04
        '
        Me.ComboBox_Semes04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Semes04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Semes04.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Semes04.FormattingEnabled = True
        Me.ComboBox_Semes04.Location = New System.Drawing.Point(68, 17)
        Me.ComboBox_Semes04.Name = "ComboBox_Semes04"
        Me.ComboBox_Semes04.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_Semes04.TabIndex = 9
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(42, 58)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(28, 20)
        Me.Label32.TabIndex = 98
        Me.Label32.Text = "F"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(42, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(28, 20)
        Me.Label33.TabIndex = 97
        Me.Label33.Text = "E"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(42, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(28, 20)
        Me.Label34.TabIndex = 96
        Me.Label34.Text = "D"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.ComboBox_MMT04)
        Me.Panel19.Controls.Add(Me.ComboBox_MMT03)
        Me.Panel19.Controls.Add(Me.Label56)
        Me.Panel19.Controls.Add(Me.Label55)
        Me.Panel19.Controls.Add(Me.ComboBox_MMT02)
        Me.Panel19.Controls.Add(Me.Label43)
        Me.Panel19.Location = New System.Drawing.Point(398, 483)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(238, 69)
        Me.Panel19.TabIndex = 108
        '
        'ComboBox_MMT04
        '
        Me.ComboBox_MMT04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MMT04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MMT04.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_MMT04.FormattingEnabled = True
        Me.ComboBox_MMT04.Location = New System.Drawing.Point(89, 43)
        Me.ComboBox_MMT04.Name = "ComboBox_MMT04"
        Me.ComboBox_MMT04.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_MMT04.TabIndex = 56
        '
        'ComboBox_MMT03
        '
        Me.ComboBox_MMT03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MMT03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MMT03.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_MMT03.FormattingEnabled = True
        Me.ComboBox_MMT03.Location = New System.Drawing.Point(89, 22)
        Me.ComboBox_MMT03.Name = "ComboBox_MMT03"
        Me.ComboBox_MMT03.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_MMT03.TabIndex = 55
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.Label56.Location = New System.Drawing.Point(19, 43)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(72, 20)
        Me.Label56.TabIndex = 175
        Me.Label56.Text = "示指外転"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.Label55.Location = New System.Drawing.Point(16, 21)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(75, 20)
        Me.Label55.TabIndex = 174
        Me.Label55.Text = "小指内転"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_MMT02
        '
        Me.ComboBox_MMT02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MMT02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MMT02.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_MMT02.FormattingEnabled = True
        Me.ComboBox_MMT02.Location = New System.Drawing.Point(89, 1)
        Me.ComboBox_MMT02.Name = "ComboBox_MMT02"
        Me.ComboBox_MMT02.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_MMT02.TabIndex = 54
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.Label43.Location = New System.Drawing.Point(16, -1)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(75, 20)
        Me.Label43.TabIndex = 170
        Me.Label43.Text = "小指外転"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.ComboBox_MMT01)
        Me.Panel20.Controls.Add(Me.Label45)
        Me.Panel20.Location = New System.Drawing.Point(161, 483)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(238, 69)
        Me.Panel20.TabIndex = 107
        '
        'ComboBox_MMT01
        '
        Me.ComboBox_MMT01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_MMT01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_MMT01.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_MMT01.FormattingEnabled = True
        Me.ComboBox_MMT01.Location = New System.Drawing.Point(107, 24)
        Me.ComboBox_MMT01.Name = "ComboBox_MMT01"
        Me.ComboBox_MMT01.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_MMT01.TabIndex = 53
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!)
        Me.Label45.Location = New System.Drawing.Point(-1, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(102, 20)
        Me.Label45.TabIndex = 159
        Me.Label45.Text = "母指掌側外転"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.ComboBox_Jamar06)
        Me.Panel22.Controls.Add(Me.Row6_Col2_3)
        Me.Panel22.Controls.Add(Me.Row6_Col2_2)
        Me.Panel22.Controls.Add(Me.Row6_Col2_1)
        Me.Panel22.Controls.Add(Me.ComboBox_Jamar05)
        Me.Panel22.Controls.Add(Me.ComboBox_Jamar04)
        Me.Panel22.Controls.Add(Me.ComboBox_Jamar03)
        Me.Panel22.Controls.Add(Me.ComboBox_Jamar02)
        Me.Panel22.Controls.Add(Me.ComboBox_Jamar01)
        Me.Panel22.Controls.Add(Me.Row6_Col1_3)
        Me.Panel22.Controls.Add(Me.Row6_Col1_2)
        Me.Panel22.Controls.Add(Me.Row6_Col1_1)
        Me.Panel22.Location = New System.Drawing.Point(161, 551)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(475, 69)
        Me.Panel22.TabIndex = 109
        '
        'ComboBox_Jamar06
        '
        Me.ComboBox_Jamar06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Jamar06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Jamar06.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Jamar06.FormattingEnabled = True
        Me.ComboBox_Jamar06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox_Jamar06.Location = New System.Drawing.Point(326, 45)
        Me.ComboBox_Jamar06.Name = "ComboBox_Jamar06"
        Me.ComboBox_Jamar06.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_Jamar06.TabIndex = 62
        '
        'Row6_Col2_3
        '
        Me.Row6_Col2_3.BackColor = System.Drawing.Color.Transparent
        Me.Row6_Col2_3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row6_Col2_3.Location = New System.Drawing.Point(284, 45)
        Me.Row6_Col2_3.Name = "Row6_Col2_3"
        Me.Row6_Col2_3.Size = New System.Drawing.Size(34, 20)
        Me.Row6_Col2_3.TabIndex = 200
        Me.Row6_Col2_3.Text = "左③"
        Me.Row6_Col2_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row6_Col2_2
        '
        Me.Row6_Col2_2.BackColor = System.Drawing.Color.Transparent
        Me.Row6_Col2_2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row6_Col2_2.Location = New System.Drawing.Point(283, 23)
        Me.Row6_Col2_2.Name = "Row6_Col2_2"
        Me.Row6_Col2_2.Size = New System.Drawing.Size(34, 20)
        Me.Row6_Col2_2.TabIndex = 199
        Me.Row6_Col2_2.Text = "左②"
        Me.Row6_Col2_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row6_Col2_1
        '
        Me.Row6_Col2_1.BackColor = System.Drawing.Color.Transparent
        Me.Row6_Col2_1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row6_Col2_1.Location = New System.Drawing.Point(283, 2)
        Me.Row6_Col2_1.Name = "Row6_Col2_1"
        Me.Row6_Col2_1.Size = New System.Drawing.Size(34, 20)
        Me.Row6_Col2_1.TabIndex = 198
        Me.Row6_Col2_1.Text = "左①"
        Me.Row6_Col2_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_Jamar05
        '
        Me.ComboBox_Jamar05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Jamar05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Jamar05.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Jamar05.FormattingEnabled = True
        Me.ComboBox_Jamar05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox_Jamar05.Location = New System.Drawing.Point(326, 23)
        Me.ComboBox_Jamar05.Name = "ComboBox_Jamar05"
        Me.ComboBox_Jamar05.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_Jamar05.TabIndex = 61
        '
        'ComboBox_Jamar04
        '
        Me.ComboBox_Jamar04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Jamar04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Jamar04.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Jamar04.FormattingEnabled = True
        Me.ComboBox_Jamar04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox_Jamar04.Location = New System.Drawing.Point(326, 1)
        Me.ComboBox_Jamar04.Name = "ComboBox_Jamar04"
        Me.ComboBox_Jamar04.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_Jamar04.TabIndex = 60
        '
        'ComboBox_Jamar03
        '
        Me.ComboBox_Jamar03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Jamar03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Jamar03.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Jamar03.FormattingEnabled = True
        Me.ComboBox_Jamar03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox_Jamar03.Location = New System.Drawing.Point(110, 46)
        Me.ComboBox_Jamar03.Name = "ComboBox_Jamar03"
        Me.ComboBox_Jamar03.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_Jamar03.TabIndex = 59
        '
        'ComboBox_Jamar02
        '
        Me.ComboBox_Jamar02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Jamar02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Jamar02.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Jamar02.FormattingEnabled = True
        Me.ComboBox_Jamar02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox_Jamar02.Location = New System.Drawing.Point(110, 23)
        Me.ComboBox_Jamar02.Name = "ComboBox_Jamar02"
        Me.ComboBox_Jamar02.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_Jamar02.TabIndex = 58
        '
        'ComboBox_Jamar01
        '
        Me.ComboBox_Jamar01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Jamar01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Jamar01.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Jamar01.FormattingEnabled = True
        Me.ComboBox_Jamar01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox_Jamar01.Location = New System.Drawing.Point(109, 0)
        Me.ComboBox_Jamar01.Name = "ComboBox_Jamar01"
        Me.ComboBox_Jamar01.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox_Jamar01.TabIndex = 57
        '
        'Row6_Col1_3
        '
        Me.Row6_Col1_3.BackColor = System.Drawing.Color.Transparent
        Me.Row6_Col1_3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row6_Col1_3.Location = New System.Drawing.Point(61, 44)
        Me.Row6_Col1_3.Name = "Row6_Col1_3"
        Me.Row6_Col1_3.Size = New System.Drawing.Size(34, 20)
        Me.Row6_Col1_3.TabIndex = 194
        Me.Row6_Col1_3.Text = "右③"
        Me.Row6_Col1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row6_Col1_2
        '
        Me.Row6_Col1_2.BackColor = System.Drawing.Color.Transparent
        Me.Row6_Col1_2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row6_Col1_2.Location = New System.Drawing.Point(61, 24)
        Me.Row6_Col1_2.Name = "Row6_Col1_2"
        Me.Row6_Col1_2.Size = New System.Drawing.Size(34, 20)
        Me.Row6_Col1_2.TabIndex = 193
        Me.Row6_Col1_2.Text = "右②"
        Me.Row6_Col1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row6_Col1_1
        '
        Me.Row6_Col1_1.BackColor = System.Drawing.Color.Transparent
        Me.Row6_Col1_1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row6_Col1_1.Location = New System.Drawing.Point(61, 2)
        Me.Row6_Col1_1.Name = "Row6_Col1_1"
        Me.Row6_Col1_1.Size = New System.Drawing.Size(34, 20)
        Me.Row6_Col1_1.TabIndex = 192
        Me.Row6_Col1_1.Text = "右①"
        Me.Row6_Col1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Row7_2)
        Me.Panel24.Controls.Add(Me.Row7_1)
        Me.Panel24.Controls.Add(Me.ComboBox_Itami02)
        Me.Panel24.Controls.Add(Me.ComboBox_Itami01)
        Me.Panel24.Location = New System.Drawing.Point(161, 619)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(475, 45)
        Me.Panel24.TabIndex = 110
        '
        'Row7_2
        '
        Me.Row7_2.BackColor = System.Drawing.Color.Transparent
        Me.Row7_2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row7_2.Location = New System.Drawing.Point(-1, 21)
        Me.Row7_2.Name = "Row7_2"
        Me.Row7_2.Size = New System.Drawing.Size(248, 20)
        Me.Row7_2.TabIndex = 219
        Me.Row7_2.Text = "接触に対する過敏性"
        Me.Row7_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row7_1
        '
        Me.Row7_1.BackColor = System.Drawing.Color.Transparent
        Me.Row7_1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row7_1.Location = New System.Drawing.Point(-1, 1)
        Me.Row7_1.Name = "Row7_1"
        Me.Row7_1.Size = New System.Drawing.Size(248, 20)
        Me.Row7_1.TabIndex = 218
        Me.Row7_1.Text = "寒冷に対する不耐性"
        Me.Row7_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_Itami02
        '
        Me.ComboBox_Itami02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Itami02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Itami02.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Itami02.FormattingEnabled = True
        Me.ComboBox_Itami02.Location = New System.Drawing.Point(253, 21)
        Me.ComboBox_Itami02.Name = "ComboBox_Itami02"
        Me.ComboBox_Itami02.Size = New System.Drawing.Size(211, 21)
        Me.ComboBox_Itami02.TabIndex = 64
        '
        'ComboBox_Itami01
        '
        Me.ComboBox_Itami01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_Itami01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Itami01.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Itami01.FormattingEnabled = True
        Me.ComboBox_Itami01.Location = New System.Drawing.Point(253, -1)
        Me.ComboBox_Itami01.Name = "ComboBox_Itami01"
        Me.ComboBox_Itami01.Size = New System.Drawing.Size(211, 21)
        Me.ComboBox_Itami01.TabIndex = 63
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.ComboBox_solo03)
        Me.Panel25.Controls.Add(Me.ComboBox_solo02)
        Me.Panel25.Controls.Add(Me.ComboBox_solo01)
        Me.Panel25.Controls.Add(Me.Row4_3)
        Me.Panel25.Controls.Add(Me.Row4_2)
        Me.Panel25.Controls.Add(Me.Row4_1)
        Me.Panel25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel25.Location = New System.Drawing.Point(161, 415)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(475, 69)
        Me.Panel25.TabIndex = 106
        '
        'ComboBox_solo03
        '
        Me.ComboBox_solo03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_solo03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_solo03.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_solo03.FormattingEnabled = True
        Me.ComboBox_solo03.Location = New System.Drawing.Point(305, 44)
        Me.ComboBox_solo03.Name = "ComboBox_solo03"
        Me.ComboBox_solo03.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_solo03.TabIndex = 52
        '
        'ComboBox_solo02
        '
        Me.ComboBox_solo02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_solo02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_solo02.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_solo02.FormattingEnabled = True
        Me.ComboBox_solo02.Location = New System.Drawing.Point(305, 23)
        Me.ComboBox_solo02.Name = "ComboBox_solo02"
        Me.ComboBox_solo02.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_solo02.TabIndex = 51
        '
        'ComboBox_solo01
        '
        Me.ComboBox_solo01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_solo01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_solo01.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_solo01.FormattingEnabled = True
        Me.ComboBox_solo01.Location = New System.Drawing.Point(305, 2)
        Me.ComboBox_solo01.Name = "ComboBox_solo01"
        Me.ComboBox_solo01.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox_solo01.TabIndex = 50
        '
        'Row4_3
        '
        Me.Row4_3.BackColor = System.Drawing.Color.Transparent
        Me.Row4_3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row4_3.Location = New System.Drawing.Point(18, 45)
        Me.Row4_3.Name = "Row4_3"
        Me.Row4_3.Size = New System.Drawing.Size(193, 19)
        Me.Row4_3.TabIndex = 160
        Me.Row4_3.Text = "c. ボタン掛け"
        Me.Row4_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row4_2
        '
        Me.Row4_2.BackColor = System.Drawing.Color.Transparent
        Me.Row4_2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row4_2.Location = New System.Drawing.Point(18, 23)
        Me.Row4_2.Name = "Row4_2"
        Me.Row4_2.Size = New System.Drawing.Size(233, 19)
        Me.Row4_2.TabIndex = 159
        Me.Row4_2.Text = "b. ナットをボルトにはめる"
        Me.Row4_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row4_1
        '
        Me.Row4_1.BackColor = System.Drawing.Color.Transparent
        Me.Row4_1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Row4_1.Location = New System.Drawing.Point(18, 2)
        Me.Row4_1.Name = "Row4_1"
        Me.Row4_1.Size = New System.Drawing.Size(233, 19)
        Me.Row4_1.TabIndex = 158
        Me.Row4_1.Text = "a. 小銭入れからコインの取出し"
        Me.Row4_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Colum3)
        Me.Panel26.Location = New System.Drawing.Point(636, 76)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(325, 21)
        Me.Panel26.TabIndex = 210
        '
        'Colum3
        '
        Me.Colum3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Colum3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Colum3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Colum3.Location = New System.Drawing.Point(0, 0)
        Me.Colum3.Name = "Colum3"
        Me.Colum3.Size = New System.Drawing.Size(323, 19)
        Me.Colum3.TabIndex = 94
        Me.Colum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(758, 290)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(96, 19)
        Me.TextBox1.TabIndex = 211
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label1)
        Me.Panel21.Controls.Add(Me.TextBox3)
        Me.Panel21.Controls.Add(Me.TrackBar1)
        Me.Panel21.Controls.Add(Me.Button5)
        Me.Panel21.Controls.Add(Me.Button4)
        Me.Panel21.Controls.Add(Me.Button3)
        Me.Panel21.Controls.Add(Me.DsVideoPreviewDock1)
        Me.Panel21.Location = New System.Drawing.Point(635, 96)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(326, 568)
        Me.Panel21.TabIndex = 212
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(276, 257)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "(s)"
        Me.Label1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(221, 251)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.ShortcutsEnabled = False
        Me.TextBox3.Size = New System.Drawing.Size(51, 23)
        Me.TextBox3.TabIndex = 127
        Me.TextBox3.TabStop = False
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox3.Visible = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Enabled = False
        Me.TrackBar1.Location = New System.Drawing.Point(10, 248)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(196, 45)
        Me.TrackBar1.TabIndex = 126
        Me.TrackBar1.TickFrequency = 1000
        Me.TrackBar1.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(168, 336)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(144, 35)
        Me.Button5.TabIndex = 125
        Me.Button5.Text = "録画"
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(168, 293)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(144, 35)
        Me.Button4.TabIndex = 124
        Me.Button4.Text = "録画"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(13, 293)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(144, 35)
        Me.Button3.TabIndex = 123
        Me.Button3.Text = "再生"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'DsVideoPreviewDock1
        '
        Me.DsVideoPreviewDock1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DsVideoPreviewDock1.InternalData = CType(resources.GetObject("DsVideoPreviewDock1.InternalData"), Vcl.VclBinaryData)
        Me.DsVideoPreviewDock1.Location = New System.Drawing.Point(2, 5)
        Me.DsVideoPreviewDock1.Name = "DsVideoPreviewDock1"
        SinkPin1.ConnectionData = CType(resources.GetObject("SinkPin1.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPreviewDock1.PreviewPin = SinkPin1
        Me.DsVideoPreviewDock1.Size = New System.Drawing.Size(320, 240)
        Me.DsVideoPreviewDock1.Stretch = True
        Me.DsVideoPreviewDock1.TabIndex = 122
        Me.DsVideoPreviewDock1.Text = "DsVideoPreviewDock1"
        '
        'DsVideoLogger1
        '
        Me.DsVideoLogger1.AudioCompression = DsAudioCompression1
        SinkPin2.ConnectionData = CType(resources.GetObject("SinkPin2.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.AudioInputPin = SinkPin2
        Me.DsVideoLogger1.Enabled = False
        SinkPin3.ConnectionData = CType(resources.GetObject("SinkPin3.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.EnablePin = SinkPin3
        SinkPin4.ConnectionData = CType(resources.GetObject("SinkPin4.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.FileNamePin = SinkPin4
        SourcePin1.ConnectionData = CType(resources.GetObject("SourcePin1.ConnectionData"), OpenWire.PinConnections)
        DsGraph1.GraphPin = SourcePin1
        Me.DsVideoLogger1.Graph = DsGraph1
        SinkPin5.ConnectionData = CType(resources.GetObject("SinkPin5.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.InputPin = SinkPin5
        SinkPin6.ConnectionData = CType(resources.GetObject("SinkPin6.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoLogger1.TextInputPin = SinkPin6
        Threading1.Enabled = True
        ThreadingQueue1.Size = CType(2000, UInt32)
        Threading1.Queue = ThreadingQueue1
        Me.DsVideoLogger1.Threading = Threading1
        Me.DsVideoLogger1.VideoCompression = DsVideoCompression1
        '
        'Resize1
        '
        Me.Resize1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        SinkPin7.ConnectionData = CType(resources.GetObject("SinkPin7.ConnectionData"), OpenWire.PinConnections)
        Me.Resize1.EnablePin = SinkPin7
        Me.Resize1.Height = CType(180, UInt32)
        SinkPin8.ConnectionData = CType(resources.GetObject("SinkPin8.ConnectionData"), OpenWire.PinConnections)
        Me.Resize1.InputPin = SinkPin8
        SourcePin2.ConnectionData = CType(resources.GetObject("SourcePin2.ConnectionData"), OpenWire.PinConnections)
        Me.Resize1.OutputPin = SourcePin2
        OutputRegion1.Height = CType(180, UShort)
        OutputRegion1.Left = CType(0, UShort)
        OutputRegion1.Top = CType(0, UShort)
        OutputRegion1.Width = CType(240, UShort)
        Me.Resize1.OutputRegion = OutputRegion1
        Threading2.Enabled = True
        ThreadingQueue2.Size = CType(2000, UInt32)
        Threading2.Queue = ThreadingQueue2
        Me.Resize1.Threading = Threading2
        Me.Resize1.Width = CType(240, UInt32)
        OptionalRectRegion1.Height = CType(50, UShort)
        OptionalRectRegion1.Left = CType(0, UShort)
        OptionalRectRegion1.Top = CType(0, UShort)
        OptionalRectRegion1.Width = CType(50, UShort)
        Me.Resize1.WorkArea = OptionalRectRegion1
        '
        'DsVideoPlayer1
        '
        SourcePin3.ConnectionData = CType(resources.GetObject("SourcePin3.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.AudioOutputPin = SourcePin3
        Me.DsVideoPlayer1.AudioPreview = DsAudioPreview1
        SinkPin9.ConnectionData = CType(resources.GetObject("SinkPin9.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.ClockPin = SinkPin9
        Me.DsVideoPlayer1.Enabled = False
        StatePin1.ConnectionData = CType(resources.GetObject("StatePin1.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.EnablePin = StatePin1
        SinkPin10.ConnectionData = CType(resources.GetObject("SinkPin10.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.FileNamePin = SinkPin10
        SourcePin4.ConnectionData = CType(resources.GetObject("SourcePin4.ConnectionData"), OpenWire.PinConnections)
        DsGraph2.GraphPin = SourcePin4
        Me.DsVideoPlayer1.Graph = DsGraph2
        Me.DsVideoPlayer1.Loop = True
        SourcePin5.ConnectionData = CType(resources.GetObject("SourcePin5.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.OutputPin = SourcePin5
        StatePin2.ConnectionData = CType(resources.GetObject("StatePin2.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.PausePin = StatePin2
        DsPlaybackPrefill1.Interval = CType(0, Long)
        Me.DsVideoPlayer1.PlaybackPrefill = DsPlaybackPrefill1
        DsPlaybackRate1.Rate = 1.0R
        Me.DsVideoPlayer1.PlaybackRate = DsPlaybackRate1
        StatePin3.ConnectionData = CType(resources.GetObject("StatePin3.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.ProgressPin = StatePin3
        SourcePin6.ConnectionData = CType(resources.GetObject("SourcePin6.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.RawAudioOutputPin = SourcePin6
        SourcePin7.ConnectionData = CType(resources.GetObject("SourcePin7.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.RawOutputPin = SourcePin7
        SourcePin8.ConnectionData = CType(resources.GetObject("SourcePin8.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPlayer1.TextOutputPin = SourcePin8
        SourcePin9.ConnectionData = CType(resources.GetObject("SourcePin9.ConnectionData"), OpenWire.PinConnections)
        DsVideoPreview1.PreviewPin = SourcePin9
        Me.DsVideoPlayer1.VideoPreview = DsVideoPreview1
        '
        'DsCapture1
        '
        DSBooleanAdjustmentProperty1.Value = False
        DsAdjustment1.BacklightCompensation = DSBooleanAdjustmentProperty1
        DSIntegerAdjustmentProperty1.Value = 0
        DsAdjustment1.Brightness = DSIntegerAdjustmentProperty1
        DSBooleanAdjustmentProperty2.Value = False
        DsAdjustment1.ColorEnable = DSBooleanAdjustmentProperty2
        DSIntegerAdjustmentProperty2.Value = 64
        DsAdjustment1.Contrast = DSIntegerAdjustmentProperty2
        DSIntegerAdjustmentProperty3.Value = 0
        DsAdjustment1.Gain = DSIntegerAdjustmentProperty3
        DSIntegerAdjustmentProperty4.Value = 100
        DsAdjustment1.Gamma = DSIntegerAdjustmentProperty4
        DSIntegerAdjustmentProperty5.Value = 0
        DsAdjustment1.Hue = DSIntegerAdjustmentProperty5
        DSIntegerAdjustmentProperty6.Value = 64
        DsAdjustment1.Saturation = DSIntegerAdjustmentProperty6
        DSIntegerAdjustmentProperty7.Value = 8
        DsAdjustment1.Sharpness = DSIntegerAdjustmentProperty7
        DSIntegerAdjustmentProperty8.Value = 5200
        DsAdjustment1.WhiteBalance = DSIntegerAdjustmentProperty8
        Me.DsCapture1.Adjustment = DsAdjustment1
        DsVLAudioCaptureDevice1.DeviceName = "None"
        DsVLAudioCaptureDevice1.Latency = DsAudioLatency1
        Me.DsCapture1.AudioCaptureDevice = DsVLAudioCaptureDevice1
        AudioFormatBasic1.Bits = CType(16, UInt32)
        AudioFormatBasic1.Channels = CType(2, UInt32)
        AudioFormatBasic1.InternalData = CType(resources.GetObject("AudioFormatBasic1.InternalData"), Vcl.VclBinaryData)
        AudioFormatBasic1.SampleRate = CType(11025, UInt32)
        Me.DsCapture1.AudioFormat = AudioFormatBasic1
        SourcePin10.ConnectionData = CType(resources.GetObject("SourcePin10.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.AudioOutputPin = SourcePin10
        Me.DsCapture1.AudioPreview = DsAudioPreview2
        DsSwitches1.InternalData = CType(resources.GetObject("DsSwitches1.InternalData"), Vcl.VclBinaryData)
        DsSwitches1.LinkRelated = True
        Me.DsCapture1.AudioSources = DsSwitches1
        DSCameraControlProperty1.Value = -4
        DsCameraControl1.Exposure = DSCameraControlProperty1
        DSCameraControlProperty2.Value = 0
        DsCameraControl1.Focus = DSCameraControlProperty2
        DSCameraControlProperty3.Value = 0
        DsCameraControl1.Iris = DSCameraControlProperty3
        DSCameraControlProperty4.Value = 0
        DsCameraControl1.Pan = DSCameraControlProperty4
        DSCameraControlProperty5.Value = 0
        DsCameraControl1.Roll = DSCameraControlProperty5
        DSCameraControlProperty6.Value = 0
        DsCameraControl1.Tilt = DSCameraControlProperty6
        DSCameraControlProperty7.Value = 0
        DsCameraControl1.Zoom = DSCameraControlProperty7
        Me.DsCapture1.CameraControl = DsCameraControl1
        SourcePin11.ConnectionData = CType(resources.GetObject("SourcePin11.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.CaptionOutputPin = SourcePin11
        Me.DsCapture1.ClosedCaptions = ClosedCaptions1
        Me.DsCapture1.Enabled = False
        StatePin4.ConnectionData = CType(resources.GetObject("StatePin4.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.EnablePin = StatePin4
        CaptureFrameRate1.Rate = 30.0R
        Me.DsCapture1.FrameRate = CaptureFrameRate1
        SourcePin12.ConnectionData = CType(resources.GetObject("SourcePin12.ConnectionData"), OpenWire.PinConnections)
        DsCaptureGraph1.GraphPin = SourcePin12
        Me.DsCapture1.Graph = DsCaptureGraph1
        SourcePin13.ConnectionData = CType(resources.GetObject("SourcePin13.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.OutputPin = SourcePin13
        DsTVTuner1.Channel = -1
        DsTVTuner1.CountryCode = -1
        DsTVTuner1.InputIndex = -1
        DsTVTuner1.TuningSpace = -1
        Me.DsCapture1.TVTuner = DsTVTuner1
        DsVideoCaptureDevice1.DeviceName = "None"
        DsVideoCaptureDevice1.InternalData = CType(resources.GetObject("DsVideoCaptureDevice1.InternalData"), Vcl.VclBinaryData)
        Me.DsCapture1.VideoCaptureDevice = DsVideoCaptureDevice1
        SourcePin14.ConnectionData = CType(resources.GetObject("SourcePin14.ConnectionData"), OpenWire.PinConnections)
        DsVideoPreview2.PreviewPin = SourcePin14
        Me.DsCapture1.VideoPreview = DsVideoPreview2
        OptionalVideoSize1.Height = CType(240, UInt32)
        OptionalVideoSize1.Width = CType(320, UInt32)
        Me.DsCapture1.VideoSize = OptionalVideoSize1
        DsSwitches2.InternalData = CType(resources.GetObject("DsSwitches2.InternalData"), Vcl.VclBinaryData)
        DsSwitches2.LinkRelated = True
        Me.DsCapture1.VideoSources = DsSwitches2
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Form_Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(987, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form_Test"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVideoPreviewDock1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVideoLogger1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Resize1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVideoPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCapture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
