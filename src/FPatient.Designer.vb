<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPatient
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim AudioFormatBasic2 As Mitov.AudioLab.AudioFormatBasic
        Dim CaptureFrameRate1 As Mitov.VideoLab.CaptureFrameRate
        Dim ClosedCaptions1 As Mitov.VideoLab.ClosedCaptions
        Dim DSAdjustment1 As Mitov.VideoLab.DSAdjustment = New Mitov.VideoLab.DSAdjustment()
        Dim DSAudioLatency1 As Mitov.AudioLab.DSAudioLatency
        Dim DSAudioPreview1 As Mitov.VideoLab.DSAudioPreview
        Dim DSBooleanAdjustmentProperty1 As Mitov.VideoLab.DSBooleanAdjustmentProperty = New Mitov.VideoLab.DSBooleanAdjustmentProperty()
        Dim DSBooleanAdjustmentProperty2 As Mitov.VideoLab.DSBooleanAdjustmentProperty
        Dim DSCameraControl1 As Mitov.VideoLab.DSCameraControl
        Dim DSCameraControlProperty1 As Mitov.VideoLab.DSCameraControlProperty
        Dim DSCameraControlProperty2 As Mitov.VideoLab.DSCameraControlProperty
        Dim DSCameraControlProperty3 As Mitov.VideoLab.DSCameraControlProperty
        Dim DSCameraControlProperty4 As Mitov.VideoLab.DSCameraControlProperty
        Dim DSCameraControlProperty5 As Mitov.VideoLab.DSCameraControlProperty
        Dim DSCameraControlProperty6 As Mitov.VideoLab.DSCameraControlProperty
        Dim DSCameraControlProperty7 As Mitov.VideoLab.DSCameraControlProperty
        Dim DSCaptureGraph1 As Mitov.VideoLab.DSCaptureGraph
        Dim DSIntegerAdjustmentProperty1 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        DSBooleanAdjustmentProperty2 = New Mitov.VideoLab.DSBooleanAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty2 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty3 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty4 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty5 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty6 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty7 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSIntegerAdjustmentProperty8 As Mitov.VideoLab.DSIntegerAdjustmentProperty = New Mitov.VideoLab.DSIntegerAdjustmentProperty()
        Dim DSSwitches1 As Mitov.AudioLab.DSSwitches
        Dim DSSwitches2 As Mitov.AudioLab.DSSwitches
        Dim DSTVTuner1 As Mitov.VideoLab.DSTVTuner
        Dim DSVideoCaptureDevice1 As Mitov.VideoLab.DSVideoCaptureDevice
        Dim DSVideoPreview1 As Mitov.VideoLab.DSVideoPreview
        Dim DSVLAudioCaptureDevice1 As Mitov.VideoLab.DSVLAudioCaptureDevice = New Mitov.VideoLab.DSVLAudioCaptureDevice()
        DSAudioLatency1 = New Mitov.AudioLab.DSAudioLatency()
        AudioFormatBasic2 = New Mitov.AudioLab.AudioFormatBasic()
        Dim OptionalVideoSize1 As Mitov.VideoLab.OptionalVideoSize
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FPatient))
        Dim SinkPin1 As OpenWire.Proxy.SinkPin
        Dim SinkPin2 As OpenWire.Proxy.SinkPin
        Dim SinkPin3 As OpenWire.Proxy.SinkPin
        Dim SinkPin4 As OpenWire.Proxy.SinkPin
        Dim SinkPin5 As OpenWire.Proxy.SinkPin
        Dim SinkPin6 As OpenWire.Proxy.SinkPin
        Dim SourcePin1 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        DSAudioPreview1 = New Mitov.VideoLab.DSAudioPreview()
        DSSwitches1 = New Mitov.AudioLab.DSSwitches()
        DSCameraControl1 = New Mitov.VideoLab.DSCameraControl()
        DSCameraControlProperty1 = New Mitov.VideoLab.DSCameraControlProperty()
        DSCameraControlProperty2 = New Mitov.VideoLab.DSCameraControlProperty()
        DSCameraControlProperty3 = New Mitov.VideoLab.DSCameraControlProperty()
        DSCameraControlProperty4 = New Mitov.VideoLab.DSCameraControlProperty()
        DSCameraControlProperty5 = New Mitov.VideoLab.DSCameraControlProperty()
        DSCameraControlProperty6 = New Mitov.VideoLab.DSCameraControlProperty()
        DSCameraControlProperty7 = New Mitov.VideoLab.DSCameraControlProperty()
        Dim SourcePin2 As OpenWire.Proxy.SourcePin = New OpenWire.Proxy.SourcePin()
        ClosedCaptions1 = New Mitov.VideoLab.ClosedCaptions()
        Dim SourcePin3 As OpenWire.Proxy.SourcePin
        Dim SourcePin4 As OpenWire.Proxy.SourcePin
        Dim SourcePin5 As OpenWire.Proxy.SourcePin
        Dim SourcePin6 As OpenWire.Proxy.SourcePin
        Dim SourcePin7 As OpenWire.Proxy.SourcePin
        Dim StatePin1 As OpenWire.Proxy.StatePin = New OpenWire.Proxy.StatePin()
        CaptureFrameRate1 = New Mitov.VideoLab.CaptureFrameRate()
        DSCaptureGraph1 = New Mitov.VideoLab.DSCaptureGraph()
        SourcePin3 = New OpenWire.Proxy.SourcePin()
        SourcePin4 = New OpenWire.Proxy.SourcePin()
        DSTVTuner1 = New Mitov.VideoLab.DSTVTuner()
        DSVideoCaptureDevice1 = New Mitov.VideoLab.DSVideoCaptureDevice()
        DSVideoPreview1 = New Mitov.VideoLab.DSVideoPreview()
        SourcePin5 = New OpenWire.Proxy.SourcePin()
        OptionalVideoSize1 = New Mitov.VideoLab.OptionalVideoSize()
        DSSwitches2 = New Mitov.AudioLab.DSSwitches()
        SinkPin1 = New OpenWire.Proxy.SinkPin()
        SinkPin2 = New OpenWire.Proxy.SinkPin()
        SourcePin6 = New OpenWire.Proxy.SourcePin()
        SinkPin3 = New OpenWire.Proxy.SinkPin()
        Dim Threading1 As Mitov.SignalLab.Threading = New Mitov.SignalLab.Threading()
        Dim Threading2 As Mitov.SignalLab.Threading
        Dim ThreadingQueue2 As Mitov.SignalLab.ThreadingQueue = New Mitov.SignalLab.ThreadingQueue()
        SinkPin4 = New OpenWire.Proxy.SinkPin()
        SinkPin5 = New OpenWire.Proxy.SinkPin()
        SourcePin7 = New OpenWire.Proxy.SourcePin()
        Threading2 = New Mitov.SignalLab.Threading()
        Dim ThreadingQueue3 As Mitov.SignalLab.ThreadingQueue = New Mitov.SignalLab.ThreadingQueue()
        SinkPin6 = New OpenWire.Proxy.SinkPin()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.Button_STEP = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox0 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ComboBox_Gender = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Dominant = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Involved = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button_Browse = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Patient_Pic = New System.Windows.Forms.PictureBox()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Pic_Img = New System.Windows.Forms.PictureBox()
        Me.DsCapture1 = New Mitov.VideoLab.DSCapture(Me.components)
        Me.Snapshot1 = New Mitov.VideoLab.Snapshot(Me.components)
        Me.GenericFilter1 = New Mitov.VideoLab.GenericFilter(Me.components)
        Me.DsVideoPreviewDock1 = New Mitov.VideoLab.DSVideoPreviewDock(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.Patient_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsCapture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Snapshot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenericFilter1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsVideoPreviewDock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button_Cancel)
        Me.Panel1.Controls.Add(Me.Button_Close)
        Me.Panel1.Controls.Add(Me.Button_STEP)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 676)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 35)
        Me.Panel1.TabIndex = 33
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button_Cancel.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.White
        Me.Button_Cancel.Location = New System.Drawing.Point(440, 0)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(150, 35)
        Me.Button_Cancel.TabIndex = 67
        Me.Button_Cancel.Text = "キャンセル"
        Me.Button_Cancel.UseVisualStyleBackColor = False
        Me.Button_Cancel.Visible = False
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
        Me.Button_Close.Text = "終了"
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
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(68, 104)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 22)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "被験者名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(68, 133)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 22)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "性別"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 77)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 22)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "被験者ID(*)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(68, 163)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 22)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "利き側"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label0
        '
        Me.Label0.BackColor = System.Drawing.Color.White
        Me.Label0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label0.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label0.Location = New System.Drawing.Point(214, 40)
        Me.Label0.Margin = New System.Windows.Forms.Padding(0)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(127, 22)
        Me.Label0.TabIndex = 45
        Me.Label0.Text = "Global ID"
        Me.Label0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label0.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(68, 190)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 22)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "患側"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(68, 220)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 22)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "疾患名"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(68, 249)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 22)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "診断名"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(68, 277)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 22)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "手術日(*)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(69, 308)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 22)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "メモ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(68, 404)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 19)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "写真"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox0
        '
        Me.TextBox0.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox0.Location = New System.Drawing.Point(350, 41)
        Me.TextBox0.Name = "TextBox0"
        Me.TextBox0.Size = New System.Drawing.Size(93, 22)
        Me.TextBox0.TabIndex = 52
        Me.TextBox0.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox1.Location = New System.Drawing.Point(204, 79)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(280, 22)
        Me.TextBox1.TabIndex = 53
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox2.Location = New System.Drawing.Point(204, 106)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(280, 22)
        Me.TextBox2.TabIndex = 54
        '
        'ComboBox_Gender
        '
        Me.ComboBox_Gender.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.ComboBox_Gender.FormattingEnabled = True
        Me.ComboBox_Gender.Location = New System.Drawing.Point(204, 133)
        Me.ComboBox_Gender.Name = "ComboBox_Gender"
        Me.ComboBox_Gender.Size = New System.Drawing.Size(280, 23)
        Me.ComboBox_Gender.TabIndex = 55
        '
        'ComboBox_Dominant
        '
        Me.ComboBox_Dominant.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.ComboBox_Dominant.FormattingEnabled = True
        Me.ComboBox_Dominant.Location = New System.Drawing.Point(204, 161)
        Me.ComboBox_Dominant.Name = "ComboBox_Dominant"
        Me.ComboBox_Dominant.Size = New System.Drawing.Size(280, 23)
        Me.ComboBox_Dominant.TabIndex = 56
        '
        'ComboBox_Involved
        '
        Me.ComboBox_Involved.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.ComboBox_Involved.FormattingEnabled = True
        Me.ComboBox_Involved.Location = New System.Drawing.Point(204, 190)
        Me.ComboBox_Involved.Name = "ComboBox_Involved"
        Me.ComboBox_Involved.Size = New System.Drawing.Size(280, 23)
        Me.ComboBox_Involved.TabIndex = 57
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox3.Location = New System.Drawing.Point(204, 220)
        Me.TextBox3.MaxLength = 50
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(280, 22)
        Me.TextBox3.TabIndex = 58
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox4.Location = New System.Drawing.Point(204, 251)
        Me.TextBox4.MaxLength = 50
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(280, 22)
        Me.TextBox4.TabIndex = 59
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox5.Location = New System.Drawing.Point(204, 279)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(280, 22)
        Me.TextBox5.TabIndex = 60
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox6.Location = New System.Drawing.Point(205, 308)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(280, 87)
        Me.TextBox6.TabIndex = 61
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox7.Location = New System.Drawing.Point(204, 401)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(280, 22)
        Me.TextBox7.TabIndex = 62
        '
        'Button_Browse
        '
        Me.Button_Browse.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Browse.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 10.0!)
        Me.Button_Browse.ForeColor = System.Drawing.Color.White
        Me.Button_Browse.Location = New System.Drawing.Point(214, 616)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Size = New System.Drawing.Size(127, 39)
        Me.Button_Browse.TabIndex = 63
        Me.Button_Browse.Text = "参照"
        Me.Button_Browse.UseVisualStyleBackColor = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'Patient_Pic
        '
        Me.Patient_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Patient_Pic.Location = New System.Drawing.Point(204, 401)
        Me.Patient_Pic.Margin = New System.Windows.Forms.Padding(0)
        Me.Patient_Pic.Name = "Patient_Pic"
        Me.Patient_Pic.Size = New System.Drawing.Size(280, 210)
        Me.Patient_Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Patient_Pic.TabIndex = 64
        Me.Patient_Pic.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.BorderColor = System.Drawing.Color.White
        Me.RectangleShape1.CornerRadius = 10
        Me.RectangleShape1.Location = New System.Drawing.Point(8, 14)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(968, 651)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape2.BorderColor = System.Drawing.Color.White
        Me.RectangleShape2.CornerRadius = 10
        Me.RectangleShape2.Location = New System.Drawing.Point(25, 29)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(934, 629)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(987, 711)
        Me.ShapeContainer1.TabIndex = 65
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 65
        Me.LineShape1.X2 = 190
        Me.LineShape1.Y1 = 424
        Me.LineShape1.Y2 = 424
        '
        'LineShape11
        '
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 67
        Me.LineShape11.X2 = 192
        Me.LineShape11.Y1 = 333
        Me.LineShape11.Y2 = 333
        '
        'LineShape10
        '
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 68
        Me.LineShape10.X2 = 191
        Me.LineShape10.Y1 = 302
        Me.LineShape10.Y2 = 302
        '
        'LineShape9
        '
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 68
        Me.LineShape9.X2 = 190
        Me.LineShape9.Y1 = 274
        Me.LineShape9.Y2 = 274
        '
        'LineShape8
        '
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 68
        Me.LineShape8.X2 = 193
        Me.LineShape8.Y1 = 244
        Me.LineShape8.Y2 = 244
        '
        'LineShape7
        '
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 68
        Me.LineShape7.X2 = 191
        Me.LineShape7.Y1 = 215
        Me.LineShape7.Y2 = 215
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 68
        Me.LineShape6.X2 = 190
        Me.LineShape6.Y1 = 187
        Me.LineShape6.Y2 = 187
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 72
        Me.LineShape5.X2 = 194
        Me.LineShape5.Y1 = 183
        Me.LineShape5.Y2 = 183
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 68
        Me.LineShape4.X2 = 193
        Me.LineShape4.Y1 = 158
        Me.LineShape4.Y2 = 158
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 68
        Me.LineShape3.X2 = 191
        Me.LineShape3.Y1 = 129
        Me.LineShape3.Y2 = 129
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 68
        Me.LineShape2.X2 = 190
        Me.LineShape2.Y1 = 101
        Me.LineShape2.Y2 = 101
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(42, 42)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 19)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "被験者情報"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(491, 277)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(131, 40)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "日付は YYYYY/MM/DD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "例：" & Global.Microsoft.VisualBasic.ChrW(12288) & "2003/12/13"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 10.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(347, 616)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 39)
        Me.Button1.TabIndex = 68
        Me.Button1.Text = "カメラで撮影"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 10.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(789, 616)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(127, 39)
        Me.Button3.TabIndex = 113
        Me.Button3.Text = "終了"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 10.0!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(656, 616)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(127, 39)
        Me.Button2.TabIndex = 112
        Me.Button2.Text = "撮影"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Pic_Img
        '
        Me.Pic_Img.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_Img.Location = New System.Drawing.Point(630, 351)
        Me.Pic_Img.Name = "Pic_Img"
        Me.Pic_Img.Size = New System.Drawing.Size(320, 240)
        Me.Pic_Img.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pic_Img.TabIndex = 115
        Me.Pic_Img.TabStop = False
        Me.Pic_Img.Visible = False
        '
        'DsCapture1
        '
        DSBooleanAdjustmentProperty1.Value = False
        DSAdjustment1.BacklightCompensation = DSBooleanAdjustmentProperty1
        DSIntegerAdjustmentProperty1.Value = 0
        DSAdjustment1.Brightness = DSIntegerAdjustmentProperty1
        DSBooleanAdjustmentProperty2.Value = False
        DSAdjustment1.ColorEnable = DSBooleanAdjustmentProperty2
        DSIntegerAdjustmentProperty2.Value = 0
        DSAdjustment1.Contrast = DSIntegerAdjustmentProperty2
        DSIntegerAdjustmentProperty3.Value = 0
        DSAdjustment1.Gain = DSIntegerAdjustmentProperty3
        DSIntegerAdjustmentProperty4.Value = 0
        DSAdjustment1.Gamma = DSIntegerAdjustmentProperty4
        DSIntegerAdjustmentProperty5.Value = 0
        DSAdjustment1.Hue = DSIntegerAdjustmentProperty5
        DSIntegerAdjustmentProperty6.Value = 0
        DSAdjustment1.Saturation = DSIntegerAdjustmentProperty6
        DSIntegerAdjustmentProperty7.Value = 0
        DSAdjustment1.Sharpness = DSIntegerAdjustmentProperty7
        DSIntegerAdjustmentProperty8.Value = 0
        DSAdjustment1.WhiteBalance = DSIntegerAdjustmentProperty8
        Me.DsCapture1.Adjustment = DSAdjustment1
        DSVLAudioCaptureDevice1.DeviceName = "None"
        DSVLAudioCaptureDevice1.Latency = DSAudioLatency1
        Me.DsCapture1.AudioCaptureDevice = DSVLAudioCaptureDevice1
        AudioFormatBasic2.Bits = CType(16, UInteger)
        AudioFormatBasic2.Channels = CType(2, UInteger)
        AudioFormatBasic2.InternalData = CType(resources.GetObject("AudioFormatBasic1.InternalData"), Vcl.VclBinaryData)
        AudioFormatBasic2.SampleRate = CType(11025, UInteger)
        Me.DsCapture1.AudioFormat = AudioFormatBasic2
        SourcePin1.ConnectionData = CType(resources.GetObject("SourcePin1.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.AudioOutputPin = SourcePin1
        Me.DsCapture1.AudioPreview = DSAudioPreview1
        DSSwitches1.InternalData = CType(resources.GetObject("DsSwitches1.InternalData"), Vcl.VclBinaryData)
        DSSwitches1.LinkRelated = True
        Me.DsCapture1.AudioSources = DSSwitches1
        DSCameraControlProperty1.Value = 0
        DSCameraControl1.Exposure = DSCameraControlProperty1
        DSCameraControlProperty2.Value = 0
        DSCameraControl1.Focus = DSCameraControlProperty2
        DSCameraControlProperty3.Value = 0
        DSCameraControl1.Iris = DSCameraControlProperty3
        DSCameraControlProperty4.Value = 0
        DSCameraControl1.Pan = DSCameraControlProperty4
        DSCameraControlProperty5.Value = 0
        DSCameraControl1.Roll = DSCameraControlProperty5
        DSCameraControlProperty6.Value = 0
        DSCameraControl1.Tilt = DSCameraControlProperty6
        DSCameraControlProperty7.Value = 0
        DSCameraControl1.Zoom = DSCameraControlProperty7
        Me.DsCapture1.CameraControl = DSCameraControl1
        SourcePin2.ConnectionData = CType(resources.GetObject("SourcePin2.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.CaptionOutputPin = SourcePin2
        Me.DsCapture1.ClosedCaptions = ClosedCaptions1
        Me.DsCapture1.Enabled = False
        StatePin1.ConnectionData = CType(resources.GetObject("StatePin1.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.EnablePin = StatePin1
        CaptureFrameRate1.Rate = 30.0R
        Me.DsCapture1.FrameRate = CaptureFrameRate1
        SourcePin3.ConnectionData = CType(resources.GetObject("SourcePin3.ConnectionData"), OpenWire.PinConnections)
        DSCaptureGraph1.GraphPin = SourcePin3
        Me.DsCapture1.Graph = DSCaptureGraph1
        SourcePin4.ConnectionData = CType(resources.GetObject("SourcePin4.ConnectionData"), OpenWire.PinConnections)
        Me.DsCapture1.OutputPin = SourcePin4
        DSTVTuner1.Channel = -1
        DSTVTuner1.CountryCode = -1
        DSTVTuner1.InputIndex = -1
        DSTVTuner1.TuningSpace = -1
        Me.DsCapture1.TVTuner = DSTVTuner1
        DSVideoCaptureDevice1.DeviceName = "None"
        DSVideoCaptureDevice1.InternalData = CType(resources.GetObject("DsVideoCaptureDevice1.InternalData"), Vcl.VclBinaryData)
        Me.DsCapture1.VideoCaptureDevice = DSVideoCaptureDevice1
        SourcePin5.ConnectionData = CType(resources.GetObject("SourcePin5.ConnectionData"), OpenWire.PinConnections)
        DSVideoPreview1.PreviewPin = SourcePin5
        Me.DsCapture1.VideoPreview = DSVideoPreview1
        OptionalVideoSize1.Height = CType(240, UInteger)
        OptionalVideoSize1.Width = CType(320, UInteger)
        Me.DsCapture1.VideoSize = OptionalVideoSize1
        DSSwitches2.InternalData = CType(resources.GetObject("DsSwitches2.InternalData"), Vcl.VclBinaryData)
        DSSwitches2.LinkRelated = True
        Me.DsCapture1.VideoSources = DSSwitches2
        '
        'Snapshot1
        '
        SinkPin1.ConnectionData = CType(resources.GetObject("SinkPin1.ConnectionData"), OpenWire.PinConnections)
        Me.Snapshot1.EnablePin = SinkPin1
        SinkPin2.ConnectionData = CType(resources.GetObject("SinkPin2.ConnectionData"), OpenWire.PinConnections)
        Me.Snapshot1.InputPin = SinkPin2
        SourcePin6.ConnectionData = CType(resources.GetObject("SourcePin6.ConnectionData"), OpenWire.PinConnections)
        Me.Snapshot1.OutputPin = SourcePin6
        SinkPin3.ConnectionData = CType(resources.GetObject("SinkPin3.ConnectionData"), OpenWire.PinConnections)
        Me.Snapshot1.SnapshotPin = SinkPin3
        Threading1.Enabled = True
        ThreadingQueue2.Size = CType(2000, UInteger)
        Threading1.Queue = ThreadingQueue2
        Me.Snapshot1.Threading = Threading1
        '
        'GenericFilter1
        '
        SinkPin4.ConnectionData = CType(resources.GetObject("SinkPin4.ConnectionData"), OpenWire.PinConnections)
        Me.GenericFilter1.EnablePin = SinkPin4
        SinkPin5.ConnectionData = CType(resources.GetObject("SinkPin5.ConnectionData"), OpenWire.PinConnections)
        Me.GenericFilter1.InputPin = SinkPin5
        SourcePin7.ConnectionData = CType(resources.GetObject("SourcePin7.ConnectionData"), OpenWire.PinConnections)
        Me.GenericFilter1.OutputPin = SourcePin7
        ThreadingQueue3.Size = CType(15, UInteger)
        Threading2.Queue = ThreadingQueue3
        Me.GenericFilter1.Threading = Threading2
        '
        'DsVideoPreviewDock1
        '
        Me.DsVideoPreviewDock1.BackColor = System.Drawing.SystemColors.Control
        Me.DsVideoPreviewDock1.InternalData = CType(resources.GetObject("DsVideoPreviewDock1.InternalData"), Vcl.VclBinaryData)
        Me.DsVideoPreviewDock1.Location = New System.Drawing.Point(625, 77)
        Me.DsVideoPreviewDock1.Name = "DsVideoPreviewDock1"
        SinkPin6.ConnectionData = CType(resources.GetObject("SinkPin6.ConnectionData"), OpenWire.PinConnections)
        Me.DsVideoPreviewDock1.PreviewPin = SinkPin6
        Me.DsVideoPreviewDock1.Size = New System.Drawing.Size(320, 240)
        Me.DsVideoPreviewDock1.Stretch = True
        Me.DsVideoPreviewDock1.TabIndex = 117
        Me.DsVideoPreviewDock1.Text = "DsVideoPreviewDock1"
        '
        'FPatient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(987, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.DsVideoPreviewDock1)
        Me.Controls.Add(Me.Pic_Img)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Patient_Pic)
        Me.Controls.Add(Me.Button_Browse)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.ComboBox_Involved)
        Me.Controls.Add(Me.ComboBox_Dominant)
        Me.Controls.Add(Me.ComboBox_Gender)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox0)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FPatient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        CType(Me.Patient_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsCapture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Snapshot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenericFilter1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsVideoPreviewDock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents Button_STEP As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_Gender As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Dominant As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Involved As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button_Browse As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Patient_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Pic_Img As System.Windows.Forms.PictureBox
    Friend WithEvents DsCapture1 As Mitov.VideoLab.DSCapture
    Friend WithEvents Snapshot1 As Mitov.VideoLab.Snapshot
    Friend WithEvents GenericFilter1 As Mitov.VideoLab.GenericFilter
    Friend WithEvents DsVideoPreviewDock1 As Mitov.VideoLab.DSVideoPreviewDock
End Class
