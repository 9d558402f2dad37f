' Adds or edits one subject record in the Patient table through ADODB, choosing insert or update
' from the shared Patient_New_Or_Edit flag. On load the form fills its combo boxes and, in edit
' mode, copies the CurrentPatient fields into the controls. Saving validates through CheckField,
' writes every control back to the recordset, sets the shared NewPatientResistered and Pat_Updated
' flags and closes the form. The photo path comes either from a file dialog or from the camera:
' Button1 wires DsCapture1 to Snapshot1 and then GenericFilter1, Button2 takes a frame, and
' GenericFilter1_ProcessData saves that frame as a JPEG. Combo selected indices are stored as the
' Gender, Dominant and Involved values, so the item order in SetText_Combo must match the stored
' numbers.
Imports System.IO


Public Class FPatient

    ' オブジェクト型宣言

    Public RsPatient2 As New ADODB.Recordset
    ''' <summary>
    ''' Holds the result of the last TakeSnapshot call made in snap.
    ''' </summary>
    Private mSnapOK As Boolean

    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The "(*)" suffix marks the two fields that CheckField requires: subject ID and surgery date.
    ''' </summary>
    Private Sub SetFormStr()
        Label1.Text = My.Resources.PatientListItem1 & "(*)"                '被験者ID
        Label2.Text = My.Resources.PatientListItem2_full                    '被験者名
        Label3.Text = My.Resources.PatientListItem4                         '性別
        Label4.Text = My.Resources.PatientListItem5                         '利き側
        Label5.Text = My.Resources.PatientListItem6                         '患側
        Label6.Text = My.Resources.PatientListItem7                         '疾患名
        Label7.Text = My.Resources.PatientListItem8                         '診断名
        Label8.Text = My.Resources.PatientListItem9 & "(*)"                 '手術日
        Label9.Text = My.Resources.PatientListItem10                        'メモ
        Label10.Text = My.Resources.PatientListItem11                       '写真
        Label11.Text = My.Resources.FPatient_Text
        Label12.Text = My.Resources.FPatient_Title                            '被験者情報
        Button_Browse.Text = My.Resources.FPatient_Button1                '参照
        Button1.Text = My.Resources.FPatient_Button2                          'カメラで撮影 
        Button2.Text = My.Resources.FPatient_Button3                          '撮影
        Button3.Text = My.Resources.FPatient_Button4                          '終了
        Button_Close.Text = My.Resources.FPatient_Button5                     '終了
        Button_Cancel.Text = My.Resources.FPatient_Button6                       'キャンセル
        Button_STEP.Text = My.Resources.FPatient_Button7                      '保存
    End Sub

    ''' <summary>
    ''' SetText_Combo blanks every text box and refills the combos, so it must run before the
    ''' edit-mode values are copied in, or it would wipe them.
    ''' </summary>
    Private Sub FPatient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フォーム項目を設定する
        SetFormStr()

        'コンボボックス値を設定する
        SetText_Combo()
        '更新ならば表示する
        If Patient_New_Or_Edit = "E" Then
            TextBox0.Text = CurrentPatient.GlobalID
            TextBox1.Text = CurrentPatient.PatientID
            TextBox2.Text = CurrentPatient.PatientName
            If CurrentPatient.Gender <> EMPTYSTR Then
                ' The stored value is the SelectedIndex written on save, so a stored "1" selects
                ' Gender_Str(1); an empty string skips this and leaves the combo unselected.
                ComboBox_Gender.SelectedIndex = CInt(CurrentPatient.Gender)
            End If
            If CurrentPatient.Dominant <> EMPTYSTR Then
                ComboBox_Dominant.SelectedIndex = CInt(CurrentPatient.Dominant)
            End If
            If CurrentPatient.Involved <> EMPTYSTR Then
                ComboBox_Involved.SelectedIndex = CInt(CurrentPatient.Involved)
            End If
            TextBox3.Text = CurrentPatient.Disease
            TextBox4.Text = CurrentPatient.Diagnosis
            ' EmptyDate is the value the save path writes when there is no date, so it is shown
            ' here as a blank box.
            If CurrentPatient.Ope_Date <> EmptyDate Then
                TextBox5.Text = CStr(CurrentPatient.Ope_Date)
            End If
            TextBox6.Text = CurrentPatient.MEMO
            TextBox7.Text = CurrentPatient.Picture
            If TextBox7.Text <> "" Then
                Patient_Pic.SizeMode = PictureBoxSizeMode.Zoom
                Dim fileName As String = TextBox7.Text
                ' Image.FromFile keeps the file open until the image is disposed in
                ' Button_Browse_Click, GenericFilter1_ProcessData or FormClosed.
                If System.IO.File.Exists(fileName) Then
                    'ファイルが存在するとき表示する
                    Patient_Pic.Image = System.Drawing.Image.FromFile(fileName)
                End If
            End If
        End If

        ' The capture controls stay hidden until Button1 starts the camera.
        Button2.Visible = False
        Button3.Visible = False
        Pic_Img.Visible = False
        DsVideoPreviewDock1.Visible = False
    End Sub
    ''' <summary>
    ''' Gender gets two items and both hand combos get four (indices 0 to 3); these indices are what
    ''' the database stores.
    ''' </summary>
    Private Sub SetText_Combo()
        Dim i As Integer


        TextBox0.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        ComboBox_Gender.Items.Clear()
        ComboBox_Gender.Items.Add(Gender_Str(0))
        ComboBox_Gender.Items.Add(Gender_Str(1))
        ComboBox_Involved.Items.Clear()
        ComboBox_Dominant.Items.Clear()
        For i = 0 To 3
            ComboBox_Involved.Items.Add(Hand_STR(i))
            ComboBox_Dominant.Items.Add(Hand_STR(i))
        Next i
    End Sub

    Private Sub Button_STEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_STEP.Click
        '追加or更新の切替ボタン
        Dim T_now As Date
        ' Taken once per click; in new mode it becomes the GlobalID key, so the new record is
        ' identified by the time of the save.
        T_now = Now
        Try
            ' Any flag value other than "N" takes the update branch.
            If Patient_New_Or_Edit = "N" Then

                '追加ボタン
                '必須項目チェック
                If Me.CheckField() = True Then

                    'データベースの更新
                    RsPatient2.Open("[Patient]", DB_Torveno, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    RsPatient2.AddNew()
                    RsPatient2.Fields("GlobalID").Value = T_now
                    RsPatient2.Fields("PatientID").Value = TextBox1.Text
                    RsPatient2.Fields("PatientName").Value = TextBox2.Text
                    ' SelectedIndex is stored as is, so a combo with no selection writes -1.
                    RsPatient2.Fields("Gender").Value = ComboBox_Gender.SelectedIndex
                    RsPatient2.Fields("Dominant").Value = ComboBox_Dominant.SelectedIndex
                    RsPatient2.Fields("Involved").Value = ComboBox_Involved.SelectedIndex
                    RsPatient2.Fields("Disease").Value = Me.TextBox3.Text
                    RsPatient2.Fields("Diagnosis").Value = Me.TextBox4.Text
                    If TextBox5.Text = "" Then
                        RsPatient2.Fields("Operation_Date").Value = EmptyDate
                    Else
                        ' The text has already passed the CDate check in CheckField.
                        RsPatient2.Fields("Operation_Date").Value = Me.TextBox5.Text
                    End If
                    RsPatient2.Fields("memo").Value = Me.TextBox6.Text
                    RsPatient2.Fields("Picture").Value = Me.TextBox7.Text
                    RsPatient2.Update()
                    RsPatient2.Close()

                    MsgBox(My.Resources.patient_Message1, MsgBoxStyle.Information)
                    ' True tells the caller that a record was inserted rather than updated;
                    ' Pat_Updated is set on both paths.
                    NewPatientResistered = True
                    Pat_Updated = True

                    Me.Close()
                Else
                    MsgBox(My.Resources.patient_Message2, MsgBoxStyle.Critical)
                End If
            Else
                '更新の時  OK
                '必須項目チェック
                If Me.CheckField() = True Then
                    'データベースの更新
                    RsPatient2.Open("[Patient] where [globaliD]='" & Replace(CurrentPatient.GlobalID, "'", "''") & "'", DB_Torveno, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    RsPatient2.Fields("PatientID").Value = TextBox1.Text
                    RsPatient2.Fields("PatientName").Value = TextBox2.Text
                    RsPatient2.Fields("Gender").Value = ComboBox_Gender.SelectedIndex
                    RsPatient2.Fields("Dominant").Value = ComboBox_Dominant.SelectedIndex
                    RsPatient2.Fields("Involved").Value = ComboBox_Involved.SelectedIndex
                    RsPatient2.Fields("Disease").Value = Me.TextBox3.Text
                    RsPatient2.Fields("Diagnosis").Value = Me.TextBox4.Text
                    If TextBox5.Text = "" Then
                        RsPatient2.Fields("Operation_Date").Value = EmptyDate
                    Else
                        RsPatient2.Fields("Operation_Date").Value = Me.TextBox5.Text
                    End If
                    RsPatient2.Fields("memo").Value = Me.TextBox6.Text
                    RsPatient2.Fields("Picture").Value = Me.TextBox7.Text
                    RsPatient2.Update()
                    RsPatient2.Close()

                    MsgBox(My.Resources.patient_Message1, MsgBoxStyle.Information)
                    NewPatientResistered = False
                    Pat_Updated = True

                    Me.Close()
                Else
                    MsgBox(My.Resources.patient_Message2, MsgBoxStyle.Critical)
                End If
            End If
        Finally
            ' A failed save leaves the recordset open with its pending edits.
            ReleaseRecordset(RsPatient2)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the subject ID and the date are both filled in and the date parses.
    ''' For example, an ID with the date "99/99" fails CDate, shows Message3 here, and then the
    ''' caller also shows Message2.
    ''' </summary>
    Public Function CheckField() As Boolean

        Dim dt As Date
        If TextBox1.Text <> "" And TextBox5.Text <> "" Then
            CheckField = True
        Else
            CheckField = False
        End If

        If TextBox5.Text <> "" Then
            Try
                dt = CDate(TextBox5.Text)   '日付の値チェック
            Catch ex As Exception
                MsgBox(My.Resources.patient_Message3, MsgBoxStyle.Critical)
                CheckField = False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Lets the user pick an existing picture. JPEG is the first filter, so FilterIndex 1 selects
    ''' it. The old image is disposed first to release its file, and the chosen path goes into
    ''' TextBox7, which is saved as Picture.
    ''' </summary>
    Private Sub Button_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Browse.Click                 '選択ボタン

        With OpenFileDialog
            .InitialDirectory = My.Application.Info.DirectoryPath
            .Filter = "Jpeg files (*.jpg)|*.jpg|Bitmap files (*.bmp)|*.bmp|All files (*.*)|*.*"
            .FileName = ""
            .FilterIndex = 1
            .RestoreDirectory = True

            If OpenFileDialog.ShowDialog() = DialogResult.OK Then

                Patient_Pic.SizeMode = PictureBoxSizeMode.Zoom
                Dim fileName As String = OpenFileDialog.FileName
                If Patient_Pic.Image IsNot Nothing Then Patient_Pic.Image.Dispose()
                Patient_Pic.Image = System.Drawing.Image.FromFile(fileName)
                TextBox7.Text = OpenFileDialog.FileName

            End If
        End With
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the date as soon as the box loses focus. On failure it clears the text and puts focus
    ''' back, so a bad date cannot be left behind.
    ''' </summary>
    Private Sub TextBox5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.LostFocus

        If TextBox5.Text <> "" Then
            Try
                Dim dt As Date = CDate(TextBox5.Text)   '日付の値チェック
            Catch ex As Exception
                MsgBox(My.Resources.patient_Message3, MsgBoxStyle.Critical)
                TextBox5.Text = ""
                TextBox5.Focus()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Starts a live camera preview. It needs both a detected camera and the INI camera setting; if
    ''' either is missing the first check shows a message and returns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Camera As Boolean = DSModule.IsCameraOnPC()

        If Camera = False Or Torveno_INI.INI_Camera = False Then

            MsgBox(My.Resources.No_Camera_Message, MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Camera = True And Torveno_INI.INI_Camera = True Then
            'デバイスとコーデックの選択
            DsCapture1.VideoCaptureDevice.DeviceName = Torveno_INI.INI_Device_Str

            ' Connects the preview pin and the chain DsCapture1 to Snapshot1 to GenericFilter1. It
            ' then disables Browse, Button1, Close and Save, so the form cannot be saved or closed
            ' through its buttons while capturing.
            If DsCapture1.VideoCaptureDevice.DeviceName <> Nothing Then
                DsVideoPreviewDock1.PreviewPin.Connect(DsCapture1.VideoPreview.PreviewPin)
                DsCapture1.VideoPreview.Enabled = True

                DsCapture1.OutputPin.Connect(Snapshot1.InputPin)
                Snapshot1.OutputPin.Connect(GenericFilter1.InputPin)

                DsCapture1.Enabled = True
                Button_Browse.Enabled = False
                Button1.Enabled = False

                Button2.Visible = True
                Button3.Visible = True
                Pic_Img.Visible = True
                DsVideoPreviewDock1.Visible = True

                Button_Close.Enabled = False
                Button_STEP.Enabled = False
            End If
        Else
            MsgBox(My.Resources.patient_Message4, MsgBoxStyle.Critical)

            Exit Sub
        End If

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label0.Click

    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

    Private Sub FPatient_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub

    ''' <summary>
    ''' Undoes each state change made by Button1 and closes the capture.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DsCapture1.Close(True)
        Button_Browse.Enabled = True
        Button1.Enabled = True
        Button2.Visible = False
        Button3.Visible = False
        Pic_Img.Visible = False
        DsVideoPreviewDock1.Visible = False

        Button_Close.Enabled = True
        Button_STEP.Enabled = True
    End Sub

    Private Sub FPatient_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closes the capture even if the form shuts while the camera is still running, and
        ' releases the photo file.
        DsCapture1.Close(True)
        ' Disposing the shown image releases the photo file held open by Image.FromFile.
        If Patient_Pic.Image IsNot Nothing Then Patient_Pic.Image.Dispose()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        snap()

    End Sub

    ''' <summary>
    ''' Each TakeSnapshot sends one frame down the pipeline, which raises GenericFilter1.ProcessData
    ''' once.
    ''' </summary>
    Private Sub snap()
        mSnapOK = False
        ' Snapshot() は呼ばれる都度１枚ずつしか画像を返さない。
        mSnapOK = Me.Snapshot1.TakeSnapshot()
    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        ' Lets through only digits, backspace and "/". Pasted text does not arrive through
        ' KeyPress one character at a time, so the LostFocus and CheckField parses still matter.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack And e.KeyChar <> "/"c Then
            e.Handled = True
        End If
    End Sub

    Private Sub FPatient_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' When the MDI parent is closing, this form cancels the close and shows a message; other
        ' close reasons go ahead normally.
        If e.CloseReason = CloseReason.MdiFormClosing Then
            MsgBox(My.Resources.FormClosing_Message, MsgBoxStyle.Critical)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs once for each snapshot frame. It shows the frame, copies it to the clipboard, saves it
    ''' as a JPEG and points the patient photo at that file. A failed save is shown and leaves the
    ''' earlier photo and path in place.
    ''' </summary>
    Private Sub GenericFilter1_ProcessData(ByVal Sender As Object, ByVal Args As Mitov.VideoLab.ProcessVideoNotifyArgs) Handles GenericFilter1.ProcessData

        Dim output As System.Drawing.Bitmap

        Try
            ' Display and clipboard errors are swallowed here, so the save below is still
            ' attempted.
            output = Args.InBuffer.ToBitmap()
            Pic_Img.SizeMode = PictureBoxSizeMode.StretchImage
            Pic_Img.Image = output
            Pic_Img.Refresh()       '張替えを行いたい時に

            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetImage(output)
        Catch ex As Exception

        End Try

        Dim DataTimeStr As String
        Dim picpath As String

        ' The file name has one-second resolution; a frame taken at 09:05:07 gets a name ending in
        ' "090507.jpg", so two frames in the same second get the same name.
        DataTimeStr = Format(Now, "yyyyMMddHHmmss")

        ' Saved under the "picture" folder of the INI data path; if the save fails, for example
        ' because that folder is missing, the Catch below shows the exception message.
        picpath = IO.Path.Combine(Torveno_INI.INI_DataPath, "picture", DataTimeStr & ".jpg")

        Dim sz As Size = Pic_Img.Image.Size
        Try
            Pic_Img.Image.Save(picpath, System.Drawing.Imaging.ImageFormat.Jpeg)
            With Patient_Pic
                .SizeMode = PictureBoxSizeMode.StretchImage
                ' Image.FromFile keeps the file open while the picture is shown, so the file
                ' cannot be replaced or deleted during that time; the earlier picture is released.
                If .Image IsNot Nothing Then .Image.Dispose()
                ' TextBox7 changes only after the save and reload succeed, so the saved Picture
                ' path always names a file that was written.
                .Image = System.Drawing.Image.FromFile(picpath)
                TextBox7.Text = picpath
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub Pnl_Src_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
End Class
