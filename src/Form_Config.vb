' Lets the user choose a facility name, a database file, the UI language, a capture device with
' its output pin and video format, and an encoder, then stores the choices in Torveno_INI. Load
' builds the encoder list and captions and restores stored values, and Shown restores them again
' and disables the camera boxes if camera use is off. Picking a device fills the pin list through
' gCam and selects the first pin, which in turn fills the format list. Entries marked "[x]" are
' rejected when selected. The STEP button saves everything, then restarts the application if the
' database or language changed, or otherwise closes the form.
Imports DShowLib   '追加2010/8/20

Public Class Form_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Capture helper owned by this form. Its mDevList, mPinList, mFmtList and fltlist are listed
    ''' in the combo boxes in the same order, so a box index can be passed back to it as a device,
    ''' pin or format number. It is closed in FormClosed.
    ''' </summary>
    Public gCam As New Capture1 '追加2010/8/20

    ''' <summary>
    ''' Stays False until Shown finishes, so the "[x]" handlers clear stored bad selections silently
    ''' while values are restored, and show a message only for the user's own picks.
    ''' </summary>
    Private mShow As Boolean  'トグル用

    ''' <summary>
    ''' FormClosing cancels a close caused by the MDI parent closing unless this is True; only
    ''' Button_STEP_Click sets it, right before restarting.
    ''' </summary>
    Private mCloseOK As Boolean   '閉じるのを許す

    ''' <summary>
    ''' Captions come from resources, so they follow the UI culture chosen with ChangeUICulture
    ''' after the restart.
    ''' </summary>
    Private Sub SetFormStr()
        Label12.Text = My.Resources.Config_Title
        Label1.Text = My.Resources.Config_Text1
        Label2.Text = My.Resources.Config_Text2
        Label3.Text = My.Resources.Config_Text3
        CheckBox_Camera1.Text = My.Resources.Config_Text4
        Label_Camera1.Text = My.Resources.Config_Text5
        Label_Output1.Text = My.Resources.Config_Text6
        Label_Format1.Text = My.Resources.Config_Text7
        Label_Encoder.Text = My.Resources.Config_Text8
        Button_Browse.Text = My.Resources.Config_Button1
        Button_Close.Text = My.Resources.Config_Button2
        Button_STEP.Text = My.Resources.Config_Button3
    End Sub

    ''' <summary>
    ''' The encoder list is built before SetTextData, because restoring the encoder needs a filled
    ''' list; with an empty list the stored index would fail its range check and be skipped.
    ''' </summary>
    Private Sub Form_Config_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        mCloseOK = False  '閉じるのを許す

        CreateEncoderCombo()  'Encoderに　[x]　をつけるのを含む
        SetFormStr()
        SetTextData()
        mShow = False
    End Sub

    'インデックス機動っぽいので、オープン時に設定
    Private Sub SetTextData()

        ' Runs from both Load and Shown. The stored language number is used directly as the list
        ' index, matching the 0 and 1 cases in Button_STEP_Click.
        ComboBox_Language.SelectedIndex = Torveno_INI.INI_Language
        TextBox1.Text = Torveno_INI.INI_Facility
        TextBox2.Text = Torveno_INI.INI_DBName

        ' When this changes Checked, CheckedChanged runs first and fills the device list, so the
        ' range checks below test the list for this PC.
        CheckBox_Camera1.Checked = Torveno_INI.INI_Camera
        If Torveno_INI.INI_Camera And IsCameraOnPC() Then

            ' Keep this order. Selecting a camera refills the output and format lists, and
            ' selecting an output refills the format list. Setting a later box first would be
            ' wiped. A stored index beyond this PC's list, as after a camera was unplugged,
            ' leaves the box as it is.
            If ComboBox_Camera1.Items.Count > Torveno_INI.INI_Device Then ComboBox_Camera1.SelectedIndex = Torveno_INI.INI_Device
            If ComboBox_Output1.Items.Count > Torveno_INI.INI_Output Then ComboBox_Output1.SelectedIndex = Torveno_INI.INI_Output
            If ComboBox_Format1.Items.Count > Torveno_INI.INI_Format Then ComboBox_Format1.SelectedIndex = Torveno_INI.INI_Format
        End If

        'EncorderはPC依存なし
        If ComboBox_Encorder.Items.Count > Torveno_INI.INI_Encorder Then
            ' A stored index that points to an "[x]" encoder is cleared again by the
            ' SelectedValueChanged handler, without a message because mShow is still False.
            ComboBox_Encorder.SelectedIndex = Torveno_INI.INI_Encorder
        End If

    End Sub

    ''' <summary>
    ''' Closes without copying anything to Torveno_INI, so edits are dropped.
    ''' </summary>
    Private Sub Button_Close_Click(sender As System.Object, e As System.EventArgs) Handles Button_Close.Click

        Me.Close()
    End Sub

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Example: choosing device 2 clears the filter and both lower lists, fills pins of device 2,
    ''' and selects pin 0, whose handler fills the format list.
    ''' </summary>
    Private Sub ComboBox_Camera1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_Camera1.SelectedIndexChanged
        Dim lcam As Integer = ComboBox_Camera1.SelectedIndex
        If lcam < 0 Then
            Exit Sub
        End If

        'フィルターを全部クリア（カメラを変更した時のみ）

        Try
            gCam.ClearFilter()
            ComboBox_Output1.Items.Clear()     ' リストのクリア.
            ComboBox_Format1.Items.Clear()     ' リストのクリア.

            UpdatePinList(lcam)   'ピンを取得

            ' If the device has no pins this assignment throws, and the Catch reports the device
            ' as unusable.
            ComboBox_Output1.SelectedIndex = 0   '1つ目のデバイスを選択

        Catch ex As Exception

            MsgBox(My.Resources.Config_Cannot_Use_Dev, MsgBoxStyle.Critical)

            gCam.ClearFilter()
            ' Setting -1 raises this handler again, which returns at the index check.
            ComboBox_Camera1.SelectedIndex = -1   '選択解除

        End Try

    End Sub

    ''' <summary>
    ''' Does nothing while gCam holds no filter or no pin is selected. Exceptions are ignored here
    ''' because UpdateFormatList reports its own.
    ''' </summary>
    Private Sub ComboBox_Output1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_Output1.SelectedIndexChanged

        If gCam.gGrpInfo.Filter Is Nothing Then Exit Sub

        Dim lno As Integer = ComboBox_Output1.SelectedIndex
        If lno < 0 Then
            Exit Sub
        End If


        'ピンが選択されたら、フォーマットを変更
        Try
            gCam.ClearPin()
            ComboBox_Format1.Items.Clear()  ' Clear the resolution list.
            UpdateFormatList(lno)  'フォーマットを更新

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' lres records whether the database path or language changed; either one needs a restart to
    ''' take effect.
    ''' </summary>
    Private Sub Button_STEP_Click(sender As System.Object, e As System.EventArgs) Handles Button_STEP.Click

        Dim lres As Boolean = False  'DBが変わった

        Torveno_INI.INI_Facility = TextBox1.Text

        'DBが変わった???
        If Torveno_INI.INI_DBName <> TextBox2.Text Then
            Torveno_INI.INI_DBName = TextBox2.Text
            MsgBox(My.Resources.Config_Message2, MsgBoxStyle.Information, My.Resources.Config_MessageTitle2)
            lres = True
        End If

        '言語が変わった
        If Torveno_INI.INI_Language <> ComboBox_Language.SelectedIndex Then
            Torveno_INI.INI_Language = ComboBox_Language.SelectedIndex
            MsgBox(My.Resources.Config_Message1 & vbNewLine & My.Resources.Config_Message11, MsgBoxStyle.Information, My.Resources.Config_MessageTitle)
            lres = True
            'CultureInfoの設定
            Select Case Torveno_INI.INI_Language

                Case 0
                    ' An empty culture name selects the invariant culture, so neutral resources
                    ' are used.
                    My.Application.ChangeUICulture("")

                Case 1  '英語
                    My.Application.ChangeUICulture("en")

            End Select

        End If


        Torveno_INI.INI_Camera = CheckBox_Camera1.Checked
        ' When camera use is off the cleared boxes give index -1, which is stored as is.
        Torveno_INI.INI_Device = ComboBox_Camera1.SelectedIndex
        Torveno_INI.INI_Output = ComboBox_Output1.SelectedIndex
        Torveno_INI.INI_Format = ComboBox_Format1.SelectedIndex
        Torveno_INI.INI_Device_Str = ComboBox_Camera1.Text
        Torveno_INI.INI_Output_Str = ComboBox_Output1.Text
        Torveno_INI.INI_Format_Str = ComboBox_Format1.Text
        Torveno_INI.INI_Encorder = ComboBox_Encorder.SelectedIndex
        Torveno_INI.INI_Encorder_Str = ComboBox_Encorder.Text

        'フルの大きさを記録しておく
        Dim lsize As System.Drawing.Size = gCam.SetSize(ComboBox_Format1.SelectedIndex)
        ' The size gCam.SetSize returns for the chosen format index is stored as the full picture
        ' size.
        Torveno_INI.INI_PIC_SIZE.Height = lsize.Height
        Torveno_INI.INI_PIC_SIZE.Width = lsize.Width

        ' Saved before the restart so the new process reads the new values.
        SaveIniFile()  'INIファイルを更新

        If lres Then
            ' Restarting closes this window with the MDI parent, which FormClosing allows only now.
            mCloseOK = True
            Application.Restart()
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Example: "C:\data\a.mdb" gives InStrRev 8, path "C:\data\" and file "a.mdb"; text with no
    ''' backslash gives i 0 and an empty path, leaving the dialog's own start folder.
    ''' </summary>
    Private Sub Button_Browse_Click(sender As System.Object, e As System.EventArgs) Handles Button_Browse.Click
        Dim path As String
        Dim flname As String

        path = ""
        flname = ""

        If TextBox2.Text <> "" Then
            'フォームのパスを取得
            Dim i As Integer
            i = InStrRev(TextBox2.Text, "\")
            path = Strings.Left(TextBox2.Text, i)
            'ファイル名を取得
            flname = System.IO.Path.GetFileName(TextBox2.Text)
        Else
            path = My.Application.Info.DirectoryPath
            flname = ""
        End If

        With OpenFileDialog1
            .FileName = flname

            '初期表示するディレクトリを指定する
            .InitialDirectory = path

            'すべてのファイルが表示されるようにする
            .Filter = "MDB files (*.mdb)|*.mdb|All files (*.*)|*.*"

            '[ファイルの種類]のはじめの選択番号を指定する
            .FilterIndex = 1

            'ダイアログを閉じる前に現在のディレクトリを復元するようにする
            .RestoreDirectory = True

            'ダイアログボックスを表示する
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The new path is only stored in Torveno_INI when STEP is pressed.
                TextBox2.Text = OpenFileDialog1.FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' mShow is set last, so the restore done here still clears "[x]" selections silently.
    ''' </summary>
    Private Sub Form_Config_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        SetTextData()

        If Not Torveno_INI.INI_Camera Then
            MsgBox(My.Resources.Config_Message4, MsgBoxStyle.Critical, My.Resources.Config_MessageTitle3)
            DisableCamera()
        End If
        mShow = True
    End Sub

#Region "カメラ使用するしない"

    ''' <summary>
    ''' Setting Checked to False below re-enters this handler through the Else branch, which
    ''' disables the boxes a second time.
    ''' </summary>
    Private Sub CheckBox_Camera1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_Camera1.CheckedChanged
        'カメラ使えなければ変えれないようにする
        If CheckBox_Camera1.Checked Then
            If IsCameraOnPC() Then
                EnableCamera()
            Else
                MsgBox(My.Resources.Config_Message3, MsgBoxStyle.Critical, My.Resources.Config_MessageTitle3)
                DisableCamera()
                CheckBox_Camera1.Checked = False
            End If
        Else
            DisableCamera()
        End If

    End Sub

    ''' <summary>
    ''' UpdateDeviceList selects the first device, which cascades to the pin and format lists.
    ''' </summary>
    Private Sub EnableCamera()
        ComboBox_Camera1.Enabled = True
        ComboBox_Output1.Enabled = True
        ComboBox_Format1.Enabled = True

        '初期処理(デバイスリストのアップデート) 
        UpdateDeviceList()
    End Sub
    ''' <summary>
    ''' Cleared lists make a later save store index -1 for device, output and format.
    ''' </summary>
    Private Sub DisableCamera()
        ComboBox_Camera1.Enabled = False
        ComboBox_Output1.Enabled = False
        ComboBox_Format1.Enabled = False

        'リストをクリア
        ComboBox_Camera1.Items.Clear()
        ComboBox_Output1.Items.Clear()
        ComboBox_Format1.Items.Clear()
    End Sub

#End Region

#Region "カメラライブラリ"

    '関数：デバイスリストアップデート
    Private Sub UpdateDeviceList()

        ' Names are added in mDevList order, so a box index matches the device index GetPinList
        ' expects.
        ComboBox_Camera1.Items.Clear()

        Try
            Dim cnt As Integer = gCam.GetDeviceList()   'グローバル変数 mDevList
            Dim i As Integer
            For i = 0 To cnt - 1
                ComboBox_Camera1.Items.Add(gCam.mDevList(i).Name)
            Next

            '見せるのは先頭だけにしておく
            If cnt > 0 Then ComboBox_Camera1.SelectedIndex = 0
        Catch ex As Exception
            ' An error is reported only if some devices were found; with none it stays silent.
            If gCam.mDevList.Count <> 0 Then
                MsgBox(My.Resources.Config_Dev_Error, MsgBoxStyle.Critical)
            End If
        End Try

    End Sub

    '関数：ピンリストをアップデート
    Private Sub UpdatePinList(ByVal aNo As Integer)

        Try
            ' Items are appended without clearing; the camera handler clears the box first.
            Dim cnt As Integer = gCam.GetPinList(aNo)   'グローバル変数 mDevPin

            Dim i As Integer
            For i = 0 To cnt - 1
                ComboBox_Output1.Items.Add(gCam.mPinList(i).Name)
            Next

        Catch ex As Exception
            MsgBox(My.Resources.Config_PinList_Error, MsgBoxStyle.Critical)
        End Try

    End Sub

    '関数：フォーマットをアップデート
    Private Sub UpdateFormatList(ByVal aPinNo As Integer)

        Try

            Dim idxlist As Integer
            ' idxlist is filled by GetFormatList and selected below as the format already chosen.
            ' A listed entry reads like "<type name> : 640 x 480".
            Dim cnt As Integer = gCam.GetFormatList(aPinNo, idxlist)    ' グローバル　mFmtList
            Dim i As Integer
            For i = 0 To cnt - 1
                Dim fi As DSUtility.FORMATINFORMATION = gCam.mFmtList(i)
                Dim sb As New System.Text.StringBuilder
                If gCam.IsVideoInfoFormat(fi.FormatType.ToString) Then
                    sb.AppendFormat("{0} : ", gCam.GetMediaTypeName(fi.SubType.ToString))
                    sb.AppendFormat("{0} x {1}", fi.VideoSize.Width, fi.VideoSize.Height)
                Else
                    ' Formats failing IsVideoInfoFormat are listed as "[x]", and the format handler
                    ' refuses them.
                    sb.AppendFormat("[x]")
                End If
                ComboBox_Format1.Items.Add(sb.ToString)     ' Add new configuration to the list.
            Next

            'すでに選択されているものを見せる
            ComboBox_Format1.SelectedIndex = idxlist

        Catch ex As Exception

            ' This also catches an idxlist outside the list; the list is then emptied so no stale
            ' entry remains.
            MsgBox(My.Resources.Config_Format_Error, MsgBoxStyle.Critical)
            ComboBox_Format1.Items.Clear()  ' Clear the resolution list.
        End Try

    End Sub

    Private Sub Form_Config_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs for every way the form closes, including the restart, so gCam is closed each time.
        gCam.close()
    End Sub

    Private Sub CreateEncoderCombo()
        Try
            ' The box index stays aligned with fltlist, so the saved index maps back to the same
            ' encoder.
            Dim cnt As Integer = gCam.GetEncoderList()  ' First build the list of encoders.
            Dim i As Integer

            ComboBox_Encorder.Items.Clear()     ' リストのクリア.
            For i = 0 To cnt - 1
                If gCam.fltlist(i).CLSID = "" Then
                    ' Encoders with an empty CLSID get the "[x]" prefix, which the encoder handler
                    ' refuses.
                    ComboBox_Encorder.Items.Add("[x]" & gCam.fltlist(i).Name)
                Else
                    ComboBox_Encorder.Items.Add(gCam.fltlist(i).Name)
                End If
            Next

        Catch ex As Exception
            MsgBox(My.Resources.Config_Encodert_Error, MsgBoxStyle.Critical)

        End Try

    End Sub

#End Region

    Private Sub ComboBox_Format1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox_Format1.SelectedValueChanged
        '[x] のついた解像度は選択できないようにする
        Dim str As String = ComboBox_Format1.Text
        ' Setting -1 below raises this handler again with empty text, which has no "[x]" and stops
        ' the repeat.
        Dim str3 As String = Mid(str, 1, 3)

        If str3 = "[x]" Then
            '解像度が操作するんじゃない！
            If mShow Then
                MsgBox(My.Resources.Config_Format_SelectError, MsgBoxStyle.Critical)
            End If
            ComboBox_Format1.SelectedIndex = -1

        End If

    End Sub

    Private Sub ComboBox_Encorder_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox_Encorder.SelectedValueChanged
        Dim str As String = ComboBox_Encorder.Text
        ' Works like the format handler; clearing to -1 ends the repeat the same way.
        Dim str3 As String = Mid(str, 1, 3)

        If str3 = "[x]" Then
            'Encoderが操作するんじゃない！
            If mShow Then
                MsgBox(My.Resources.Config_Encoder_SelectError, MsgBoxStyle.Critical)
            End If
            ComboBox_Encorder.SelectedIndex = -1

        End If

    End Sub

    Private Sub Form_Config_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close caused by the MDI parent closing is blocked; the close button, Me.Close and
        ' other causes pass through.
        If e.CloseReason = System.Windows.Forms.CloseReason.MdiFormClosing AndAlso Not mCloseOK Then
            MsgBox(My.Resources.FormClosing_Message, MsgBoxStyle.Critical)
            e.Cancel = True
        End If

    End Sub
End Class
