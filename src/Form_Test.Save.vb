' Writes a test form's entries into the Data table through an ADO recordset. When New_OR_Edit is
' True it inserts a new row; otherwise it overwrites the row found by the patient's GlobalID and
' CurrentData.TestID. A save runs only after CheckInput accepts the required fields, and the
' recordset goes to ReleaseRecordset in every outcome. When AVIRecodeOK is set, the video file
' name and time are stored with the row, and the file named by mBackAVIName is deleted afterwards.
' Key filters and a text check keep the date and month boxes numeric, and the form cancels its own
' close while its MDI parent is closing.
Imports DShowLib
Imports ADODB
Imports DSModule

Partial Public Class Form_Test
    Inherits System.Windows.Forms.Form

    '保存がクリックされたときの処理
    Private Sub Button_STEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_STEP.Click

        '2008.03.02追加
        '未入力はないかチェック
        If CheckInput() = True Then

            ' There is no Catch. An error from Open, a field assignment or Update propagates to
            ' the caller after the Finally block runs, so Updated stays False, the form stays open
            ' and the AVI clean-up below is skipped.
            Try
                ' True inserts a new row; False overwrites the row already stored for the test
                ' being edited.
                If New_OR_Edit Then
                    '新規保存の場合データベースに新規データを追加する
                    'dataテーブルを開く
                    RsData.Open("[Data]", DB_Torveno, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    ' AddNew starts a pending row, and nothing reaches the table until Update
                    ' below.
                    RsData.AddNew()

                    'TestIDは検査開始日時で行く
                    Dim PK_TestID As Date = Now

                    '患者IDをセットする
                    RsData.Fields("GlobalID").Value = CurrentPatient.GlobalID

                    ' The key comes from Now at save time, not from any form field; together with
                    ' GlobalID it is what the edit branch later uses to find this row.
                    RsData.Fields("Test_ID").Value = PK_TestID

                    ' TestDate receives the raw text, which TextBox_Test02_KeyPress limits to
                    ' typed digits, slashes and backspace; converting it to the column's type is
                    ' left to the provider.
                    RsData.Fields("TestDate").Value = TextBox_Test02.Text
                    ' SelectedIndex values are stored, not item texts, so reordering a combo's
                    ' items changes the meaning of rows already saved. CheckInput guarantees this
                    ' box and ComboBox_Test04 are not -1.
                    RsData.Fields("Test_hand").Value = ComboBox_Test01.SelectedIndex
                    RsData.Fields("Test_Side").Value = ComboBox_Test04.SelectedIndex
                    RsData.Fields("Dominant").Value = CurrentPatient.Dominant
                    ' TextBox2 is non-empty here because CheckInput requires it, and its text has
                    ' already passed the numeric check in TextBox2_TextChanged.
                    RsData.Fields("month").Value = TextBox2.Text   '検査から術後の月数
                    RsData.Fields("Test_Person").Value = TextBox_Test03.Text

                    'VASはデータベースに無し
                    RsData.Fields("SMS_01").Value = ComboBox_Semes01.SelectedIndex
                    RsData.Fields("SMS_02").Value = ComboBox_Semes02.SelectedIndex
                    RsData.Fields("SMS_03").Value = ComboBox_Semes03.SelectedIndex
                    RsData.Fields("SMS_04").Value = ComboBox_Semes04.SelectedIndex
                    RsData.Fields("SMS_05").Value = ComboBox_Semes05.SelectedIndex
                    RsData.Fields("SMS_06").Value = ComboBox_Semes06.SelectedIndex
                    RsData.Fields("S2PD_01").Value = ComboBox_S2PD01.SelectedIndex
                    RsData.Fields("S2PD_02").Value = ComboBox_S2PD02.SelectedIndex
                    ' Each check box is stored as its Boolean Checked state; the STI numbering has
                    ' no 19, and CheckBox19 is not written.
                    RsData.Fields("STI_01").Value = CheckBox1.Checked
                    RsData.Fields("STI_02").Value = CheckBox2.Checked
                    RsData.Fields("STI_03").Value = CheckBox3.Checked
                    RsData.Fields("STI_04").Value = CheckBox4.Checked
                    RsData.Fields("STI_05").Value = CheckBox5.Checked
                    RsData.Fields("STI_06").Value = CheckBox6.Checked
                    RsData.Fields("STI_07").Value = CheckBox7.Checked
                    RsData.Fields("STI_08").Value = CheckBox8.Checked
                    RsData.Fields("STI_09").Value = CheckBox9.Checked
                    RsData.Fields("STI_10").Value = CheckBox10.Checked
                    RsData.Fields("STI_11").Value = CheckBox11.Checked
                    RsData.Fields("STI_12").Value = CheckBox12.Checked
                    RsData.Fields("STI_13").Value = CheckBox13.Checked
                    RsData.Fields("STI_14").Value = CheckBox14.Checked
                    RsData.Fields("STI_15").Value = CheckBox15.Checked
                    RsData.Fields("STI_16").Value = CheckBox16.Checked
                    RsData.Fields("STI_17").Value = CheckBox17.Checked
                    RsData.Fields("STI_18").Value = CheckBox18.Checked
                    RsData.Fields("STI_20").Value = CheckBox20.Checked
                    RsData.Fields("STI_21").Value = CheckBox21.Checked
                    RsData.Fields("STI_22").Value = CheckBox22.Checked
                    RsData.Fields("STI_23").Value = CheckBox23.Checked
                    RsData.Fields("STI_24").Value = CheckBox24.Checked
                    RsData.Fields("STI_25").Value = CheckBox25.Checked
                    RsData.Fields("STI_26").Value = CheckBox26.Checked
                    RsData.Fields("STI_27").Value = CheckBox27.Checked
                    RsData.Fields("STI_28").Value = CheckBox28.Checked
                    RsData.Fields("STI_29").Value = CheckBox29.Checked
                    RsData.Fields("STI_30").Value = CheckBox30.Checked
                    RsData.Fields("STI_31").Value = CheckBox31.Checked
                    RsData.Fields("STI_32").Value = CheckBox32.Checked
                    RsData.Fields("STI_33").Value = CheckBox33.Checked
                    RsData.Fields("STI_34").Value = CheckBox34.Checked
                    RsData.Fields("STI_35").Value = CheckBox35.Checked
                    RsData.Fields("STI_36").Value = CheckBox36.Checked
                    RsData.Fields("STI_37").Value = CheckBox37.Checked
                    RsData.Fields("SLM_01").Value = ComboBox_solo01.SelectedIndex
                    RsData.Fields("SLM_02").Value = ComboBox_solo02.SelectedIndex
                    RsData.Fields("SLM_03").Value = ComboBox_solo03.SelectedIndex
                    RsData.Fields("MMT_01").Value = ComboBox_MMT01.SelectedIndex
                    RsData.Fields("MMT_02").Value = ComboBox_MMT02.SelectedIndex
                    RsData.Fields("MMT_03").Value = ComboBox_MMT03.SelectedIndex
                    RsData.Fields("MMT_04").Value = ComboBox_MMT04.SelectedIndex
                    ' A blank Jamar box leaves its field unassigned. Otherwise the text goes
                    ' through CInt and back to a string, so "24.5" becomes "24" (banker's
                    ' rounding) and "31.6" becomes "32", while non-numeric text throws and aborts
                    ' the whole save.
                    If Not ComboBox_Jamar01.Text = "" Then RsData.Fields("JMR_01").Value = CStr(CInt(ComboBox_Jamar01.Text))
                    If Not ComboBox_Jamar02.Text = "" Then RsData.Fields("JMR_02").Value = CStr(CInt(ComboBox_Jamar02.Text))
                    If Not ComboBox_Jamar03.Text = "" Then RsData.Fields("JMR_03").Value = CStr(CInt(ComboBox_Jamar03.Text))
                    If Not ComboBox_Jamar04.Text = "" Then RsData.Fields("JMR_04").Value = CStr(CInt(ComboBox_Jamar04.Text))
                    If Not ComboBox_Jamar05.Text = "" Then RsData.Fields("JMR_05").Value = CStr(CInt(ComboBox_Jamar05.Text))
                    If Not ComboBox_Jamar06.Text = "" Then RsData.Fields("JMR_06").Value = CStr(CInt(ComboBox_Jamar06.Text))
                    RsData.Fields("Itami_01").Value = ComboBox_Itami01.SelectedIndex
                    RsData.Fields("Itami_02").Value = ComboBox_Itami02.SelectedIndex

                    '2008.11.26
                    If AVIRecodeOK Then
                        ' Assigned only when a recording finished in Form_Camera; without one, the
                        ' video fields of the new row are left unassigned.
                        RsData.Fields("AVIFileName").Value = TestAVIFileName    'ファイル名格納
                        RsData.Fields("AVISaveTime").Value = SaveTime           'action時間格納
                    End If

                    ' Update commits the pending row. If it throws, Close and the steps after it
                    ' are skipped, and the Finally block receives the still-open recordset.
                    RsData.Update()
                    RsData.Close()

                    ' Updated is raised only after Update has returned, so it marks that the table
                    ' really changed.
                    Updated = True

                    MsgBox(My.Resources.test_Message4, MsgBoxStyle.Information)
                    ' Closing the form does not end this handler, so the AVI clean-up after the If
                    ' block still runs.
                    Me.Close()
                Else
                    '編集上書き保存（DataデータテーブルでGlobalID=患者GlobalIDかつTestID=CurrentData.TestIDのデータを上書く）
                    RsData.Open("[data] where [GlobalID]='" & Replace(CurrentPatient.GlobalID, "'", "''") & "' and [Test_ID]='" & Replace(CurrentData.TestID, "'", "''") & "'", DB_Torveno, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    'TestIDは検査開始日時
                    Dim PK_TestID As Date = Now

                    ' Same mapping as the insert branch except GlobalID and Test_ID, which are not
                    ' reassigned, so the row keeps its identity.
                    RsData.Fields("TestDate").Value = TextBox_Test02.Text
                    RsData.Fields("Test_hand").Value = ComboBox_Test01.SelectedIndex
                    RsData.Fields("Test_Side").Value = ComboBox_Test04.SelectedIndex
                    RsData.Fields("Dominant").Value = CurrentPatient.Dominant
                    RsData.Fields("month").Value = TextBox2.Text ''検査から術後の月数
                    RsData.Fields("Test_Person").Value = TextBox_Test03.Text

                    'VASはデータベースに無し
                    RsData.Fields("SMS_01").Value = ComboBox_Semes01.SelectedIndex
                    RsData.Fields("SMS_02").Value = ComboBox_Semes02.SelectedIndex
                    RsData.Fields("SMS_03").Value = ComboBox_Semes03.SelectedIndex
                    RsData.Fields("SMS_04").Value = ComboBox_Semes04.SelectedIndex
                    RsData.Fields("SMS_05").Value = ComboBox_Semes05.SelectedIndex
                    RsData.Fields("SMS_06").Value = ComboBox_Semes06.SelectedIndex
                    RsData.Fields("S2PD_01").Value = ComboBox_S2PD01.SelectedIndex
                    RsData.Fields("S2PD_02").Value = ComboBox_S2PD02.SelectedIndex
                    RsData.Fields("STI_01").Value = CheckBox1.Checked
                    RsData.Fields("STI_02").Value = CheckBox2.Checked
                    RsData.Fields("STI_03").Value = CheckBox3.Checked
                    RsData.Fields("STI_04").Value = CheckBox4.Checked
                    RsData.Fields("STI_05").Value = CheckBox5.Checked
                    RsData.Fields("STI_06").Value = CheckBox6.Checked
                    RsData.Fields("STI_07").Value = CheckBox7.Checked
                    RsData.Fields("STI_08").Value = CheckBox8.Checked
                    RsData.Fields("STI_09").Value = CheckBox9.Checked
                    RsData.Fields("STI_10").Value = CheckBox10.Checked
                    RsData.Fields("STI_11").Value = CheckBox11.Checked
                    RsData.Fields("STI_12").Value = CheckBox12.Checked
                    RsData.Fields("STI_13").Value = CheckBox13.Checked
                    RsData.Fields("STI_14").Value = CheckBox14.Checked
                    RsData.Fields("STI_15").Value = CheckBox15.Checked
                    RsData.Fields("STI_16").Value = CheckBox16.Checked
                    RsData.Fields("STI_17").Value = CheckBox17.Checked
                    RsData.Fields("STI_18").Value = CheckBox18.Checked
                    RsData.Fields("STI_20").Value = CheckBox20.Checked
                    RsData.Fields("STI_21").Value = CheckBox21.Checked
                    RsData.Fields("STI_22").Value = CheckBox22.Checked
                    RsData.Fields("STI_23").Value = CheckBox23.Checked
                    RsData.Fields("STI_24").Value = CheckBox24.Checked
                    RsData.Fields("STI_25").Value = CheckBox25.Checked
                    RsData.Fields("STI_26").Value = CheckBox26.Checked
                    RsData.Fields("STI_27").Value = CheckBox27.Checked
                    RsData.Fields("STI_28").Value = CheckBox28.Checked
                    RsData.Fields("STI_29").Value = CheckBox29.Checked
                    RsData.Fields("STI_30").Value = CheckBox30.Checked
                    RsData.Fields("STI_31").Value = CheckBox31.Checked
                    RsData.Fields("STI_32").Value = CheckBox32.Checked
                    RsData.Fields("STI_33").Value = CheckBox33.Checked
                    RsData.Fields("STI_34").Value = CheckBox34.Checked
                    RsData.Fields("STI_35").Value = CheckBox35.Checked
                    RsData.Fields("STI_36").Value = CheckBox36.Checked
                    RsData.Fields("STI_37").Value = CheckBox37.Checked
                    RsData.Fields("SLM_01").Value = ComboBox_solo01.SelectedIndex
                    RsData.Fields("SLM_02").Value = ComboBox_solo02.SelectedIndex
                    RsData.Fields("SLM_03").Value = ComboBox_solo03.SelectedIndex
                    RsData.Fields("MMT_01").Value = ComboBox_MMT01.SelectedIndex
                    RsData.Fields("MMT_02").Value = ComboBox_MMT02.SelectedIndex
                    RsData.Fields("MMT_03").Value = ComboBox_MMT03.SelectedIndex
                    RsData.Fields("MMT_04").Value = ComboBox_MMT04.SelectedIndex
                    ' In the edit branch a blank Jamar box keeps the value already stored in the
                    ' row instead of clearing it.
                    If Not ComboBox_Jamar01.Text = "" Then RsData.Fields("JMR_01").Value = CStr(CInt(ComboBox_Jamar01.Text))
                    If Not ComboBox_Jamar02.Text = "" Then RsData.Fields("JMR_02").Value = CStr(CInt(ComboBox_Jamar02.Text))
                    If Not ComboBox_Jamar03.Text = "" Then RsData.Fields("JMR_03").Value = CStr(CInt(ComboBox_Jamar03.Text))
                    If Not ComboBox_Jamar04.Text = "" Then RsData.Fields("JMR_04").Value = CStr(CInt(ComboBox_Jamar04.Text))
                    If Not ComboBox_Jamar05.Text = "" Then RsData.Fields("JMR_05").Value = CStr(CInt(ComboBox_Jamar05.Text))
                    If Not ComboBox_Jamar06.Text = "" Then RsData.Fields("JMR_06").Value = CStr(CInt(ComboBox_Jamar06.Text))
                    RsData.Fields("Itami_01").Value = ComboBox_Itami01.SelectedIndex
                    RsData.Fields("Itami_02").Value = ComboBox_Itami02.SelectedIndex

                    '2008.11.26
                    If AVIRecodeOK Then
                        ' When no new recording was made, the row keeps its existing video file
                        ' name and time.
                        RsData.Fields("AVIFileName").Value = TestAVIFileName    'ファイル名格納
                        RsData.Fields("AVISaveTime").Value = SaveTime           'action時間格納
                    End If

                    ' Commits the overwritten fields of the single matched row back to the table.
                    RsData.Update()
                    RsData.Close()

                    Updated = True

                    MsgBox(My.Resources.test_Message4, MsgBoxStyle.Information)

                    Me.Close()
                End If
            Finally
                ' A failed save leaves the recordset open with its pending edits.
                ReleaseRecordset(RsData)
            End Try
        Else
            ' A failed validation only shows this message; the form stays open for correction.
            MsgBox(My.Resources.test_Message5, MsgBoxStyle.Critical)
        End If

        ' Runs after a successful save and also after a failed validation, but not after an
        ' exception. Dir returns an empty string for a missing path, so only an existing file is
        ' passed to Delete.
        If AVIRecodeOK Then
            If mBackAVIName <> "" Then
                If Dir(mBackAVIName) <> "" Then
                    System.IO.File.Delete(mBackAVIName)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the test-hand and test-side combos have a selection and both the date
    ''' and month boxes are non-empty. The result starts as False, so the early Exit Function
    ''' reports failure, and VB's Or evaluates all four tests.
    ''' </summary>
    Public Function CheckInput() As Boolean

        CheckInput = False

        If ComboBox_Test01.SelectedIndex = -1 Or _
        ComboBox_Test04.SelectedIndex = -1 Or _
        TextBox_Test02.Text = "" Or _
        TextBox2.Text = "" Then Exit Function

        CheckInput = True

    End Function

    ''' <summary>
    ''' Pasted text can bypass the KeyPress filter, so the value is parsed here. "abc" fails CDbl,
    ''' and "99999999999" parses but overflows when stored in the Integer; either error is caught
    ''' and the box is cleared. Clearing re-enters this handler with "", which is skipped, while
    ''' "12.5" passes and stays as typed.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Dim i As Integer

        Try
            If TextBox2.Text <> "" Then
                i = CDbl(TextBox2.Text)
            End If
        Catch ex As Exception
            MsgBox(My.Resources.Test_Message2, MsgBoxStyle.Question)
            TextBox2.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Turns a database Null into an empty string and returns any other value converted to String;
    ''' although the parameter is ByRef, the argument is not modified.
    ''' </summary>
    Public Function CheckNULL_G(ByRef aValue) As String

        If IsDBNull(aValue) Then
            CheckNULL_G = ""
        Else
            CheckNULL_G = aValue
        End If

    End Function

    ''' <summary>
    ''' Opens Form_Camera only when a camera is detected and the INI setting enables it; otherwise
    ''' it shows an information message.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim IsCamera As Boolean
        IsCamera = IsCameraOnPC()

        If IsCamera And Torveno_INI.INI_Camera Then

            'Form_Cameraを呼ぶ

            Form_MDI.Enabled = False

            ' Cleared first so that closing the camera form without a recording leaves no earlier
            ' recording flagged; the flag is copied back only when the form reports a sampled file
            ' name.
            AVIRecodeOK = False

            Form_Camera.StartPosition = FormStartPosition.Manual
            ' Centres the dialog over the MDI parent. For example, with Left 100, parent Width
            ' 1000 and dialog Width 400, the result is 100 + 600 \ 2 = 400, and integer division
            ' drops any half pixel.
            Form_Camera.Left = Form_MDI.Left + (Form_MDI.Width - Form_Camera.Width) \ 2
            Form_Camera.Top = Form_MDI.Top + (Form_MDI.Height - Form_Camera.Height) \ 2

            Form_Camera.mMode = 0

            Form_Camera.ShowDialog()

            If Form_Camera.mSamplingedAVIName <> "" Then 'End Camera
                AVIRecodeOK = Form_Camera.AVIRecodeOK
            End If

            ' Re-enabled only after ShowDialog returns, so the parent stays locked for the
            ' dialog's whole lifetime.
            Form_MDI.Enabled = True

        Else
            MsgBox(My.Resources.Config_Message3, MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Shows the shared help form modeless, centred over the MDI parent with the same arithmetic as
    ''' the camera dialog, so the test form stays usable.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        '共通ヘルプ表示
        Form_Help.StartPosition = FormStartPosition.Manual
        Form_Help.Left = Form_MDI.Left + (Form_MDI.Width - Form_Help.Width) \ 2
        Form_Help.Top = Form_MDI.Top + (Form_MDI.Height - Form_Help.Height) \ 2

        Form_Help.Show()

    End Sub

    Private Sub ComboBox_Semes01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Semes01.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Restores the default cursor once the form has closed.
    ''' </summary>
    Private Sub Form_Test_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' When the MDI parent is closing, this form shows a message and sets Cancel, which keeps it
    ''' open.
    ''' </summary>
    Private Sub Form_Test_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'MDI閉じるイベント
        If (e.CloseReason = CloseReason.MdiFormClosing) Then
            MsgBox(My.Resources.FormClosing_Message, MsgBoxStyle.Critical)
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Only digits, slash and backspace reach the box; Handled = True swallows every other typed
    ''' character, such as a minus sign or a space.
    ''' </summary>
    Private Sub TextBox_Test02_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Test02.KeyPress

        '2008.10.15追加
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not e.KeyChar = vbBack And Not e.KeyChar = "/"c Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same filter as the date box but without the slash, so typed input is limited to digits and
    ''' backspace.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        '2008.10.15追加
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not e.KeyChar = vbBack Then
            e.Handled = True
        End If

    End Sub

    Private Sub Row1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Row3_Col1_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub er(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
