' Records a timed AVI clip from a configured capture device, or plays back a given clip, depending
' on mMode set by the caller before the form is shown. In record mode, Shown wires capture through
' a resize stage into a compressing logger, and Timer1 unlocks the buttons after a delay. Button1
' then toggles Start_Recode and Stop_Record while Timer2 shows elapsed time. In playback mode,
' Shown opens TestAVIFileName in a looping player, and Timer2 keeps the track bar and time box in
' step with the current frame. The form refuses to close while recording, and each stop publishes
' the clip path and elapsed seconds in mSamplingedAVIName and mSamplingedSaveTime.
Imports System.IO

Public Class Form_Camera
    ''' <summary>
    ''' Read by Load, Shown, Button1, Timer2 and FormClosed: 0 records, 1 plays back.
    ''' </summary>
    Public mMode As Integer

    'Form Variables
    Public mPath As String
    ''' <summary>
    ''' Counts Timer1 ticks in record mode; the buttons unlock once it reaches 20.
    ''' </summary>
    Private mLoop As Integer
    Private isSampling As Boolean
    Private isPlay As Boolean
    Private mStartOk As Boolean
    Private mSaveFile As String
    Private tsTime As TimeSpan
    ''' <summary>
    ''' Holds the take's start time, which Timer2 subtracts from Now to show elapsed time.
    ''' </summary>
    Private myTime As sTime
    Public TestAVIFileName As String
    Public AVIRecodeOK As Boolean
    Public SaveTime As Double
    Private mSize As Size
    ''' <summary>
    ''' True only when the configured device name stuck to the capture component in Shown; it guards
    ''' every logger call, so a take without a device just runs the clock.
    ''' </summary>
    Private IsCamera As Boolean
    ''' <summary>
    ''' Path and elapsed seconds of the last stopped take, for the caller to read after the form
    ''' closes.
    ''' </summary>
    Public mSamplingedAVIName As String
    Public mSamplingedSaveTime As Double

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Select Case mMode
            Case 0
                Sample_Click()
            Case 1
                Play_Click()
        End Select
    End Sub

    Private Sub Sample_Click()
        If isSampling Then  '--- 録画中でSTOPが押されたとき 
            Stop_Record()   '--- 録画終了
            isSampling = False
            ' Button2 (close) comes back only after a stop, because it stays disabled for the
            ' whole take.
            Button1.Text = My.Resources.Camera_Button2
            Button2.Enabled = True
            Return
        End If
        ' Start_Recode returns True on every path, so the button always switches to its stop label
        ' here.
        If Start_Recode() Then
            '--- 録画開始とみなす
            isSampling = True
            Button1.Text = My.Resources.Camera_Button3
            Button2.Enabled = False
        End If
    End Sub


    Private Sub Play_Click()
        If isPlay Then
            isPlay = False
            Button1.Text = My.Resources.Camera_Button4
            DsVideoPlayer1.Pause()
            ' Timer2 stops with the player, so the track bar and time box freeze at the paused
            ' frame.
            Timer2.Enabled = False
        Else
            isPlay = True
            Button1.Text = My.Resources.Camera_Button5
            DsVideoPlayer1.Resume()
            Timer2.Enabled = True
        End If
    End Sub


    Private Function Stop_Record() As Boolean
        ' Stopping Timer2 first freezes TextBox1 at the final elapsed time, which is then stored
        ' as the saved duration.
        Timer2.Enabled = False  '--タイマー停止
        Me.Cursor = Cursors.WaitCursor
        If IsCamera = True Then                 'カメラがある場合のみ実行
            DsVideoLogger1.Enabled = False
        End If
        Me.Cursor = Cursors.Default
        AVIRecodeOK = True
        'ビデオ情報更新
        If mSamplingedAVIName <> "" Then
            ' Only the newest clip is kept: the file from the previous stop is removed before its
            ' name is replaced.
            System.IO.File.Delete(mSamplingedAVIName)
        End If
        mSamplingedAVIName = mSaveFile
        ' The displayed text is converted implicitly, so "12.3" stores 12.3 seconds.
        mSamplingedSaveTime = TextBox1.Text
    End Function

    Private Function Start_Recode() As Boolean
        Dim lFolder As String
        mStartOk = False
        lFolder = Torveno_INI.INI_DataPath & "\video\"
        If Torveno_INI.INI_Camera = True Then
            If lFolder <> "" Then
                If lFolder.EndsWith("\") = False Then
                    lFolder = lFolder & "\"
                End If
            End If
            ' The name is a 14-digit start timestamp followed by _01.avi, inside the video folder
            ' under the data path.
            mSaveFile = lFolder & Format(Now(), "yyyyMMddHHmmss") & "_01.avi"
        Else
            ' With the camera setting off, no file name is set, but the clock still runs.
            mSaveFile = ""
        End If
        If IsCamera = True Then
            DsVideoLogger1.FileName = mSaveFile
            DsVideoLogger1.Enabled = True
        End If
        Timer2.Enabled = True
        ' Resetting the counters and start time makes Timer2 count from zero for each take.
        myTime.intCount = 0
        myTime.intSec = 0
        myTime.timeStart = Now()
        mStartOk = True
        Return True
    End Function

    Private Sub Form_Camera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'FormClosin時borCheck用 録画中は閉じない
        isSampling = False
        isPlay = False
        mStartOk = False
        Timer1.Enabled = False
        Timer2.Enabled = False

        Select Case mMode
            Case 0
                Button1.Text = My.Resources.Camera_Button2
                TrackBar1.Visible = False
                TextBox1.Text = "00.00"
            Case 1
                Button1.Text = My.Resources.Camera_Button5
                TrackBar1.Visible = True
        End Select
        Button2.Text = My.Resources.Camera_Button1
        '画面開けた場合は、全部ロック
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub

    Private Sub Form_Camera_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'FormClosin時borCheck用 録画中は閉じない
        Dim bRet As Boolean
        Dim CompressorList As Vcl.Strings
        Dim Compression As Mitov.VideoLab.DSVideoCompressionItem
        Dim FramesCount As Long
        isSampling = False
        isPlay = False

        '--------------------オープニングの場合------------------
        If mMode = 0 Then
            'カメラチェック
            SaveTime = 0
            TestAVIFileName = ""
            AVIRecodeOK = False
            IsCamera = False
            If Torveno_INI.INI_Camera = True Then
                '1010/12/21 カメラ未接続でも、継続できるように修正
                ' canera name-----DeviceName------------
                DsCapture1.VideoCaptureDevice.DeviceName = Torveno_INI.INI_Device_Str
                ' Assigning the configured name and reading it back decides IsCamera; an empty
                ' result skips all graph setup, so the form still opens without a device.
                If DsCapture1.VideoCaptureDevice.DeviceName <> vbNullString Then
                    IsCamera = True
                    DsVideoPreviewDock1.PreviewPin.Connect(DsCapture1.VideoPreview.PreviewPin)
                    DsCapture1.VideoPreview.Enabled = True
                    'for size change-----
                    If Torveno_INI.INI_PIC_SIZE.Height > 0 And Torveno_INI.INI_PIC_SIZE.Width > 0 Then
                        Resize1.Height = Torveno_INI.INI_PIC_SIZE.Height
                        Resize1.Width = Torveno_INI.INI_PIC_SIZE.Width
                    Else
                        Resize1.Height = 480
                        Resize1.Width = 640
                    End If

                    CompressorList = New Vcl.Strings
                    DsVideoLogger1.VideoCompression.GetCompressorList(CompressorList)
                    Compression = New Mitov.VideoLab.DSVideoCompressionItem
                    ' INI_Encorder is an index into the compressor list and must lie between 0 and
                    ' CompressorList.Count - 1.
                    Compression.Compressor = CompressorList(Torveno_INI.INI_Encorder)
                    DsVideoLogger1.VideoCompression.Compressions.Add(Compression)
                    DsVideoLogger1.VideoCompression.Enabled = True
                    'VideoResizeの入力ピンをVideoCaptureの出力ピンに接続
                    DsCapture1.OutputPin.Connect(Resize1.InputPin)
                    'VideoWriterの入力ピンをVideoResizeの出力ピンに接続
                    Resize1.OutputPin.Connect(DsVideoLogger1.InputPin)
                    Resize1.Enabled = True
                    ' Capture is enabled last, after every pin is connected.
                    DsCapture1.Enabled = True
                End If
            End If
            '録画中のチェック
            mLoop = 0
            ' The buttons stay locked until Timer1 has counted to 20.
            Timer1.Enabled = True
        Else  '-----------------編集の場合
            ' Playback needs TestAVIFileName set by the caller before Show; when it is empty, the
            ' buttons unlock but nothing plays.
            If TestAVIFileName <> "" Then
                DsVideoPlayer1.FileName = TestAVIFileName
                DsVideoPlayer1.VideoPreview.PreviewPin.Connect(DsVideoPreviewDock1.PreviewPin)
                DsVideoPlayer1.VideoPreview.Enabled = True

                DsVideoPlayer1.Loop = True

                bRet = DsVideoPlayer1.Open()
                'レコーダーからのデータ読み込み開始
                If bRet = True Then
                    ' Spins until the player reports Opened before enabling and starting it.
                    Do
                    Loop Until DsVideoPlayer1.Opened = True
                    DsVideoPlayer1.Enabled = True

                    DsVideoPlayer1.Start()

                    FramesCount = DsVideoPlayer1.FramesCount
                    ' The track bar spans frame numbers 0 to FramesCount, so Timer2 and
                    ' TrackBar1_Scroll map Value straight to CurrentFrame.
                    TrackBar1.Maximum = CInt(FramesCount)
                    DsVideoPlayer1.CurrentFrame = 0
                    TrackBar1.Value = 0
                    ' Makes sure playback is running, so that isPlay True matches the pause label
                    ' set in Load.
                    If DsVideoPlayer1.Paused = True Then
                        DsVideoPlayer1.Resume()
                    End If
                    isPlay = True
                    Timer2.Enabled = True
                End If
            End If

            Button1.Enabled = True
            Button2.Enabled = True
        End If
    End Sub

    Private Sub Form_Camera_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' Releases the active mode's components: the capture graph, logger and resize stage in
        ' record mode, or the player in playback.
        Select Case mMode
            Case 0                  '編集オープニング改録画
                DsCapture1.Close(True)
                DsVideoLogger1.Close()
                Resize1.Enabled = False
            Case 1
                DsVideoPlayer1.Close()
        End Select
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' mLoop reaches 20 after twenty ticks, so the buttons unlock on the twenty-first tick and
        ' the timer stops.
        If mLoop = 20 Then
            Button1.Enabled = True
            Button2.Enabled = True
            Timer1.Enabled = False
            mLoop = 0
        End If
        mLoop = mLoop + 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim Frame As Double
        Select Case mMode
            Case 0                  '編集オープニング改録画
                tsTime = DateTime.Now.Subtract(myTime.timeStart)
                ' Elapsed time shows as seconds and tenths; whole minutes are folded into the
                ' seconds, so 2 min 15.34 s reads "135.3", since Int(340 / 100) = 3.
                If tsTime.TotalMinutes >= 1 Then
                    TextBox1.Text = Format(Int(tsTime.TotalSeconds), "00") & "." & _
                                Format(Int(tsTime.Milliseconds / 100), "0")
                Else
                    ' Under a minute, Seconds equals the whole seconds, so 7.85 s shows "07.8".
                    TextBox1.Text = Format(tsTime.Seconds, "00") & "." & _
                                Format(Int(tsTime.Milliseconds / 100), "0")
                End If
                TextBox1.Update()

            Case 1

                Frame = DsVideoPlayer1.CurrentFrame
                TrackBar1.Value = CInt(Frame)

                ' CurrentTime is in 100-nanosecond units, so 25,000,000 shows "02.5".
                TextBox1.Text = Format(DsVideoPlayer1.CurrentTime / 10000000, "00.0")
        End Select
    End Sub

    Private Sub Form_Camera_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled while a take runs, whichever way the close is triggered, so Stop
        ' must come first.
        If isSampling Then
            e.Cancel = True
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        If mMode = 1 Then
            ' Seeking sets the frame directly and refreshes the time box, because Timer2 is off
            ' while playback is paused.
            DsVideoPlayer1.CurrentFrame = TrackBar1.Value
            TextBox1.Text = Format(DsVideoPlayer1.CurrentTime / 10000000, "00.0")
        End If
    End Sub

    Private Sub DsVideoPreviewDock1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DsVideoPreviewDock1.Click

    End Sub
End Class
