' A Windows Forms test screen that declares its controls as fields, together with the state that
' its recording and playback logic reads and writes. The controls include input fields, check
' boxes, picture boxes and labels laid out in rows, plus video capture, player, preview, logger
' and resize components, a track bar and a timer. The constructor builds every control through
' InitializeComponent before any other code runs. Dispose first releases the components container
' and then the base form. The ComClass attribute exposes the public members, including the public
' fields below, to COM clients.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<ComClass()> _
Partial Public Class Form_Test
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so handler methods bind to it through Handles
    ''' clauses. Assigning a new object to one of these fields moves those handlers to the new
    ''' object. Friend access lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents Button_STEP As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Title3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Test01 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Test04 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Test03 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Test02 As System.Windows.Forms.TextBox
    Friend WithEvents Title1 As System.Windows.Forms.Label
    Friend WithEvents Title4 As System.Windows.Forms.Label
    Friend WithEvents Title5 As System.Windows.Forms.Label
    Friend WithEvents Title2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Row1 As System.Windows.Forms.Label
    Friend WithEvents Row2 As System.Windows.Forms.Label
    Friend WithEvents Row3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Row3_Col1_3 As System.Windows.Forms.Label
    Friend WithEvents Row3_Col1_2 As System.Windows.Forms.Label
    Friend WithEvents Row3_Col1_1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Row4 As System.Windows.Forms.Label
    Friend WithEvents Row5 As System.Windows.Forms.Label
    Friend WithEvents Row6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Row3_Col1_6 As System.Windows.Forms.Label
    Friend WithEvents Row3_Col1_5 As System.Windows.Forms.Label
    Friend WithEvents Row3_Col1_4 As System.Windows.Forms.Label
    Friend WithEvents Row7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Row3_Col2_1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents Row3_Col2_2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents Row3_Col2_3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents Row6_Col2_3 As System.Windows.Forms.Label
    Friend WithEvents Row6_Col2_2 As System.Windows.Forms.Label
    Friend WithEvents Row6_Col2_1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Jamar05 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Jamar04 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Jamar03 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Jamar02 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Jamar01 As System.Windows.Forms.ComboBox
    Friend WithEvents Row6_Col1_3 As System.Windows.Forms.Label
    Friend WithEvents Row6_Col1_2 As System.Windows.Forms.Label
    Friend WithEvents Row6_Col1_1 As System.Windows.Forms.Label
    Friend WithEvents Row7_2 As System.Windows.Forms.Label
    Friend WithEvents Row7_1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Itami02 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Itami01 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' These video components are also WithEvents fields, so their events can be handled the same
    ''' way as the standard controls' events. They are Nothing until InitializeComponent creates
    ''' them.
    ''' </summary>
    Friend WithEvents DsVideoPreviewDock1 As Mitov.VideoLab.DSVideoPreviewDock
    Friend WithEvents DsVideoLogger1 As Mitov.VideoLab.DSVideoLogger
    Friend WithEvents Resize1 As Mitov.VideoLab.Resize
    Friend WithEvents DsVideoPlayer1 As Mitov.VideoLab.DSVideoPlayer
    Friend WithEvents DsCapture1 As Mitov.VideoLab.DSCapture
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch the controls
    ''' above without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' This field starts as an empty string rather than Nothing, so string members can be called on
    ''' it before it is assigned. It is public and can be set by any caller, including COM clients.
    ''' </summary>
    Public TestAVIFileName As String = ""
    ''' <summary>
    ''' These public fields have no initializers and start at the language defaults: AVIRecodeOK is
    ''' False, SaveTime is 0 and mOpeDate holds the default DateTime value.
    ''' </summary>
    Public AVIRecodeOK As Boolean
    Public SaveTime As Double
    Public mOpeDate As DateTime

    ''' <summary>
    ''' The private Boolean flags below all start as False until code sets them.
    ''' </summary>
    Private mShow As Boolean
    ''' <summary>
    ''' Unlike TestAVIFileName, this string starts as Nothing, so it needs a null check before
    ''' string members are called on it.
    ''' </summary>
    Private mBackAVIName As String

    Private mVideoStart As Boolean
    Private mCamraOpen As Boolean
    Private mCapture As Boolean

    ''' <summary>
    ''' This string also starts as Nothing until it is assigned.
    ''' </summary>
    Private mSaveFile As String

    ''' <summary>
    ''' The default TimeSpan is zero length.
    ''' </summary>
    Private tsTime As TimeSpan

    Private myTime As Module1.sTime

    ''' <summary>
    ''' InitializeComponent must run before anything else touches a control field, because until
    ''' then every control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose runs even if releasing the components container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, and managed objects must
            ' not be touched there. The IsNot Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls. It
            ' runs on both the disposing path and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
