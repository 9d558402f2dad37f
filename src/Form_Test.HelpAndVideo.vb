' Part of the test form that opens a help window at a chosen topic, fills empty Jamar combo boxes
' with a default value, plays back a recorded clip and records camera video to an AVI file.
' Playback (Button3) and camera (Button4) shut each other out: whichever is active disables the
' other's button, and the flags mVideoStart, mCamraOpen and mCapture record which path is running.
' Button4 opens the camera and builds the preview, resize and logger chain; Button5 then starts
' and stops recording. Stopping a recording stores the file as TestAVIFileName, points the player
' at it and closes the camera through Button4_Click. Timer1 is shared: during capture it shows the
' elapsed recording time, and during playback it keeps the track bar and time box in step with the
' player.
Partial Public Class Form_Test
    Inherits System.Windows.Forms.Form

#Region "有時のメニュー表示"
    ''' <summary>
    ''' Centres Form_Help over Form_MDI using integer division, for example MDI Left 100 and Width
    ''' 1000 with help Width 400 gives Left = 100 + 600 \ 2 = 400. StartPosition must be Manual
    ''' first, or Show would ignore the computed Left and Top.
    ''' </summary>
    Private Sub ShowHelp(ByVal aNo As Integer)

        My.Forms.Form_Help.StartPosition = FormStartPosition.Manual
        My.Forms.Form_Help.Left = My.Forms.Form_MDI.Left + (My.Forms.Form_MDI.Width - My.Forms.Form_Help.Width) \ 2
        My.Forms.Form_Help.Top = My.Forms.Form_MDI.Top + (My.Forms.Form_MDI.Height - My.Forms.Form_Help.Height) \ 2
        My.Forms.Form_Help.Show()
        ' The topic is chosen after Show, so aNo must be a valid index of ComboBox1's items. The
        ' row handlers pass 1 to 7, so index 0 is never selected from here.
        My.Forms.Form_Help.ComboBox1.SelectedIndex = aNo
    End Sub
    ''' <summary>
    ''' Each RowN label opens help at index N.
    ''' </summary>
    Private Sub Row1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Row1.DoubleClick
        ShowHelp(1)
    End Sub
    Private Sub Row2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Row2.DoubleClick
        ShowHelp(2)
    End Sub
    Private Sub Row3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Row3.DoubleClick
        ShowHelp(3)
    End Sub
    Private Sub Row4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Row4.DoubleClick
        ShowHelp(4)
    End Sub
    Private Sub Row5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Row5.DoubleClick
        ShowHelp(5)
    End Sub
    Private Sub Row6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Row6.DoubleClick
        ShowHelp(6)
    End Sub
    Private Sub Row7_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Row7.DoubleClick
        ShowHelp(7)
    End Sub
#End Region

#Region "ジャマーのコンボ押下"
    Private Sub ComboBox_Jamar01_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar01.DropDown
        ' Only an empty text gets the default "20" when the list opens; any text already typed or
        ' chosen is kept. The other five Jamar combos follow the same rule.
        If Me.ComboBox_Jamar01.Text = "" Then
            Me.ComboBox_Jamar01.Text = "20"
        End If
    End Sub

    Private Sub ComboBox_Jamar04_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar04.DropDown
        If Me.ComboBox_Jamar04.Text = "" Then
            Me.ComboBox_Jamar04.Text = "20"
        End If
    End Sub

    Private Sub ComboBox_Jamar02_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar02.DropDown
        If Me.ComboBox_Jamar02.Text = "" Then
            Me.ComboBox_Jamar02.Text = "20"
        End If
    End Sub

    Private Sub ComboBox_Jamar03_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar03.DropDown
        If Me.ComboBox_Jamar03.Text = "" Then
            Me.ComboBox_Jamar03.Text = "20"
        End If
    End Sub

    Private Sub ComboBox_Jamar05_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar05.DropDown
        If Me.ComboBox_Jamar05.Text = "" Then
            Me.ComboBox_Jamar05.Text = "20"
        End If
    End Sub

    Private Sub ComboBox_Jamar06_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar06.DropDown
        If Me.ComboBox_Jamar06.Text = "" Then
            Me.ComboBox_Jamar06.Text = "20"
        End If
    End Sub
#End Region

#Region "サウンド再生"
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If mVideoStart Then

            'STOP
            mVideoStart = True
            ' Playback is running. The player is stopped and closed before its preview pin is
            ' disconnected, and then the camera button, close and step buttons come back while the
            ' playback controls and Timer1 are switched off.
            Me.DsVideoPlayer1.Stop()
            Me.DsVideoPlayer1.Close()
            Me.DsVideoPlayer1.VideoPreview.Enabled = False
            Me.DsVideoPlayer1.VideoPreview.PreviewPin.Disconnect()
            mVideoStart = False
            Me.Button3.Text = My.Resources.Camera_Button4
            Me.Button4.Enabled = True
            Me.TrackBar1.Visible = False
            Me.TextBox3.Visible = False
            Me.Label1.Visible = False
            Me.Timer1.Enabled = False
            Me.Button_Close.Enabled = True
            Me.Button_STEP.Enabled = True
        Else
            'START
            Me.DsVideoPlayer1.VideoPreview.PreviewPin.Connect(Me.DsVideoPreviewDock1.PreviewPin)
            Me.DsVideoPlayer1.VideoPreview.Enabled = True
            Me.DsVideoPlayer1.Loop = True
            ' If Open fails, nothing else changes: mVideoStart stays False and the buttons keep
            ' their state, although the preview pin connected above stays connected.
            Dim result As Boolean = Me.DsVideoPlayer1.Open()
            If result Then
                ' Spins until the player reports Opened before Start is called.
                Do
                Loop Until Me.DsVideoPlayer1.Opened
                Me.DsVideoPlayer1.Enabled = True
                Me.DsVideoPlayer1.Start()
                Dim FramesCount As Long = Me.DsVideoPlayer1.FramesCount
                ' The track bar's range is the frame count, so its value maps straight to a frame
                ' index for Timer1_Tick and TrackBar1_Scroll. CInt throws if the count exceeds the
                ' Integer range.
                Me.TrackBar1.Maximum = CInt(FramesCount)
                Me.DsVideoPlayer1.CurrentFrame = 0
                Me.TrackBar1.Value = 0
                mVideoStart = True
                Me.Button3.Text = My.Resources.Camera_Button5
                Me.Button4.Enabled = False
                Me.TextBox3.Text = "00.0"
                Me.TrackBar1.Visible = True
                Me.TextBox3.Visible = True
                Me.Label1.Visible = True
                ' From here on, Timer1 moves the track bar and time box with the playing frame.
                Me.Timer1.Enabled = True
                Me.Button_Close.Enabled = False
                Me.Button_STEP.Enabled = False
            End If

        End If

    End Sub
#End Region

#Region "カメラ"
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If mCamraOpen Then
            Me.Button4.Text = My.Resources.Camera_Button2
            Me.Button3.Enabled = True
            mCamraOpen = False
            ' Camera is open. The capture source, logger, resizer and preview link are all shut
            ' down, and Button3 is enabled again so playback becomes possible.
            Me.DsCapture1.Close(True)
            Me.DsVideoLogger1.Close()
            Me.Resize1.Enabled = False
            Me.DsVideoPreviewDock1.PreviewPin.Disconnect()
            Me.Button5.Visible = False
            mCapture = False
            Me.TrackBar1.Visible = False
            Me.TextBox3.Visible = False
            Me.Label1.Visible = False
            Me.Button_Close.Enabled = True
            Me.Button_STEP.Enabled = True
        Else
            Dim aRegistered As Boolean
            ' VB's And binds tighter than Or, so the prompt appears when the background AVI named
            ' in mBackAVIName exists, or when a test recording is already held. Answering No
            ' leaves the camera closed.
            If (Dir(mBackAVIName) <> "" And mBackAVIName <> "" Or TestAVIFileName <> "") Then
                If MsgBox(My.Resources.test_Message7, (MsgBoxStyle.Question + MsgBoxStyle.YesNo)) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            aRegistered = IsCameraOnPC()
            ' Both the hardware check and the INI camera switch must hold; otherwise only the
            ' message box at the end appears.
            If aRegistered And Torveno_INI.INI_Camera Then
                Me.Button4.Text = My.Resources.Config_Button2
                Me.Button3.Enabled = False
                Me.AVIRecodeOK = False
                If Torveno_INI.INI_Camera Then
                    ' After adding the filters, let's bind the capture device to the source filter
                    Me.DsCapture1.VideoCaptureDevice.DeviceName = Torveno_INI.INI_Device_Str

                    ' With an empty device name, no pins are connected, yet mCamraOpen is still
                    ' set below and Button4 keeps its new text, so the next click takes the
                    ' closing branch.
                    If Me.DsCapture1.VideoCaptureDevice.DeviceName <> vbNullString Then
                        ' Let's now connect our preview pin, to that of  *our* video previewer.
                        Me.DsVideoPreviewDock1.PreviewPin.Connect(Me.DsCapture1.VideoPreview.PreviewPin)
                        Me.DsCapture1.VideoPreview.Enabled = True

                        ' The INI picture size is used only when both sides are positive;
                        ' otherwise the resizer falls back to 640 × 480.
                        If Torveno_INI.INI_PIC_SIZE.Height > 0 And Torveno_INI.INI_PIC_SIZE.Width > 0 Then
                            Me.Resize1.Height = Torveno_INI.INI_PIC_SIZE.Height
                            Me.Resize1.Width = Torveno_INI.INI_PIC_SIZE.Width
                        Else
                            Me.Resize1.Height = 480
                            Me.Resize1.Width = 640
                        End If

                        'DirectX 8.1の場合に、コーデックを指定する。
                        Dim CompressorList As New Vcl.Strings
                        DsVideoLogger1.VideoCompression.GetCompressorList(CompressorList)

                        Dim Compression As New Mitov.VideoLab.DSVideoCompressionItem
                        ' INI_Encorder is used as an index into the compressor list and must fall
                        ' inside it. The compression of an earlier opening is replaced.
                        Compression.Compressor = CompressorList.Item(Torveno_INI.INI_Encorder)
                        Me.DsVideoLogger1.VideoCompression.Compressions.Clear()
                        Me.DsVideoLogger1.VideoCompression.Compressions.Add(Compression)
                        Me.DsVideoLogger1.VideoCompression.Enabled = True

                        'Be sure to direct the Source's filter output, to that of our Video Resizer
                        Me.DsCapture1.OutputPin.Connect(Me.Resize1.InputPin)

                        ' Then be sure to direct that same Video Resizer output pin
                        ' to the input pin of the logger module, allowing you to save
                        ' both your video & audio in a suited file format for both.
                        Me.Resize1.OutputPin.Connect(Me.DsVideoLogger1.InputPin)

                        ' Start capturing... This will display the Source's preview image.
                        Me.Resize1.Enabled = True
                        ' Capture begins with preview only. The logger stays disabled until
                        ' Button5 enables it.
                        Me.DsCapture1.Enabled = True

                        Me.Button5.Text = My.Resources.Camera_Button2
                        Me.Button5.Visible = True
                        ' Not recording yet; the first Button5 click starts it.
                        mCapture = False
                        Me.TextBox3.Text = "00.0"
                        Me.TrackBar1.Visible = False
                        Me.TextBox3.Visible = True
                        Me.Label1.Visible = True
                        Me.Button_Close.Enabled = False
                        Me.Button_STEP.Enabled = False
                    End If
                    mCamraOpen = True
                End If
            Else
                MsgBox(My.Resources.Config_Message3, MsgBoxStyle.Information)
            End If
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim mFolder As String
        If mCapture Then
            ' Recording is running. Disabling the logger ends writing to mSaveFile.
            Me.DsVideoLogger1.Enabled = False
            Me.Timer1.Enabled = False
            If TestAVIFileName <> "" Then
                ' The earlier test recording is deleted from disk before the new file takes its
                ' place.
                System.IO.File.Delete(TestAVIFileName)
            End If
            Me.TestAVIFileName = mSaveFile
            If TestAVIFileName <> "" Then
                Me.AVIRecodeOK = True
                ' SaveTime is parsed from the time box, for example "125.8" becomes 125.8 seconds.
                ' CDbl follows the current culture's decimal separator.
                Me.SaveTime = CDbl(Me.TextBox3.Text)
            End If
            mCapture = False
            Me.Button5.Text = My.Resources.Camera_Button2
            Me.Button4.Enabled = True
            If Me.Button3.Visible = False Then
                Me.Button3.Visible = True
            End If
            DsVideoPlayer1.FileName = TestAVIFileName
            ' Runs while mCamraOpen is still True, so this call takes the closing branch and shuts
            ' the camera down after the player has been pointed at the new file.
            Button4_Click(sender, e)

        Else
            mFolder = Torveno_INI.INI_DataPath & "\" & "video" & "\"
            If Torveno_INI.INI_Camera Then
                If mFolder <> "" Then
                    If mFolder.EndsWith("\") = False Then mFolder = mFolder & "\"
                End If
                ' The name is the current time as yyyyMMddHHmmss followed by "_01.avi" inside the
                ' data path's video folder. On Windows the separator replacement leaves the "\"
                ' characters as they are.
                mSaveFile = (mFolder & Format(Now, "yyyyMMddHHmmss") & "_01" & "." & "avi").Replace("\"c, IO.Path.DirectorySeparatorChar)
            Else
                ' With the INI camera switch off, the logger gets an empty file name.
                mSaveFile = ""
            End If
            Me.DsVideoLogger1.FileName = mSaveFile
            Me.DsVideoLogger1.Enabled = True
            Me.Timer1.Enabled = True
            myTime.intCount = 0
            myTime.intSec = 0
            ' timeStart is the reference Timer1_Tick measures elapsed recording time from.
            myTime.timeStart = Now
            mCapture = True
            Me.Button4.Enabled = False
            Me.Button5.Text = My.Resources.Camera_Button3
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If mCapture = True Then
            tsTime = System.DateTime.Now.Subtract(myTime.timeStart)
            ' From the first whole minute on, the whole elapsed seconds are shown. For example,
            ' 2 min 5 s 870 ms shows as "125.8", because 870 / 100 rounds down to 8 tenths.
            If tsTime.TotalMinutes >= 1 Then
                Me.TextBox3.Text = Format(Int(tsTime.TotalSeconds), "00") & "." & Format(Int(tsTime.Milliseconds / 100), "0")
            Else
                ' Under a minute, Seconds is 0 to 59, for example 7 s 340 ms shows as "07.3".
                Me.TextBox3.Text = Format(tsTime.Seconds, "00") & "." & Format(Int(tsTime.Milliseconds / 100), "0")
            End If
            ' Forces TextBox1 to repaint at once instead of waiting for the message loop.
            TextBox1.Update()
        End If

        Dim CurModelPos As Double
        ' Both blocks can run in the same tick, but the buttons keep capture and playback from
        ' being active together.
        If mVideoStart Then
            CurModelPos = Me.DsVideoPlayer1.CurrentFrame
            Me.TrackBar1.Value = CInt(CurModelPos)
            ' CurrentTime is divided by 10,000,000, the DirectShow count of 100-ns units per
            ' second, for example 35,000,000 shows as "03.5".
            Me.TextBox3.Text = Format((Me.DsVideoPlayer1.CurrentTime / 10000000), "00.0")
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Seeks the player to the dragged frame, which works because the bar's Maximum was set to
        ' the frame count, and shows the matching time at once.
        Me.DsVideoPlayer1.CurrentFrame = Me.TrackBar1.Value
        Me.TextBox3.Text = Format((Me.DsVideoPlayer1.CurrentTime / 10000000), "00.0")
    End Sub
#End Region
End Class
