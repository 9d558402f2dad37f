Public Class Form_Main
    ''' <summary>
    ''' Index of the last row in the patient list, so -1 when the table is empty. SetPatient sets it
    ''' after each reload, ExportPatient overwrites it with its own count, and the Activated handler
    ''' selects this row after a new patient is registered.
    ''' </summary>
    Public Num_patient As Integer
    ''' <summary>
    ''' Number of graph slots, two per test record: UpdateResult adds 2 for each row it reads, and
    ''' SetGraph walks slots 0 to DataCount - 1. Zero means the selected patient has no tests, which
    ''' also disables the delete and re-entry buttons.
    ''' </summary>
    Public DataCount As Integer
    ''' <summary>
    ''' Graphics drawing on the current graph bitmap; SetGraph disposes the previous one and creates
    ''' a new one for each bitmap it makes.
    ''' </summary>
    Public g As Graphics

    Private mBeSelect As Integer
    ''' <summary>
    ''' Operation date captured when the patient edit form is opened; UpdateResult compares it with
    ''' the date after editing to decide whether stored month counts must be recomputed.
    ''' </summary>
    Private wkOpeDate As Date
    ' 手術日の記憶
    Private isEditPatient As Boolean = False
    ''' <summary>
    ''' Result row under the mouse pointer at the last MouseMove, compared by reference so the
    ''' tooltip is reset only when the pointer reaches another row or leaves the rows.
    ''' </summary>
    Private lastListViewItem As ListViewItem = Nothing

    '
    ' description : データを新規入力する場合
    '
    Private Sub Button_DataNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DataNew.Click
        '何も選択されていない場合
        If PatientView.Items.Count = 0 Then
            ' Both list checks run first so a message explains why nothing opens. The selection
            ' check matters because CurrentPatient keeps the values of the last selected row even
            ' after the selection is cleared.
            MsgBox(My.Resources.Main_Message7, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If PatientView.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.Main_Message8, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' 手術日が入力されている場合のみ新規入力できる
        If CurrentPatient.Ope_Date <> EmptyDate Then
            ' The shared flag is True for a new test here and False in Button_DataReNew_Click;
            ' UpdateResult and the Activated handler test it together with Updated to pick which
            ' result row to select afterwards.
            New_OR_Edit = True '新規
            Dim ftest As New Form_Test
            ' The operation date is handed to the test form before Show, since it is known only
            ' for the currently selected patient.
            ftest.mOpeDate = CurrentPatient.Ope_Date

            ' Shown as an MDI child and not modally, so this handler returns at once; the result
            ' list is refreshed later, when this form is activated again.
            ftest.MdiParent = Form_MDI
            ftest.Show()
        Else
            MsgBox(My.Resources.Main_Message5, MsgBoxStyle.Information)
        End If
    End Sub

    '
    ' description : 閉じるボタンを押された時の処理
    '
    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        Me.Close()
        ' Form_MDI is closed after this form, so the parent window that holds the child forms
        ' opened from here goes too.
        Form_MDI.Close()
    End Sub

    '
    ' description : フォーム初期表示時の処理
    '
    Private Sub Form_Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation, including each return from a child form, so the patient list
        ' is rebuilt from the database and picks up patients added, edited or deleted elsewhere.
        ' Reloading clears the list, so a row must be selected again below, and that selection
        ' raises SelectedIndexChanged, which reloads the results.
        SetPatient()                                ' 被験者の読み込み
        If NewPatientResistered Then
            ' A freshly registered patient is taken to be the last row read from the table, index
            ' Num_patient.
            PatientView.Items(Num_patient).Selected = True
            PatientView.Select()
        Else
            If PatientView.Items.Count <> 0 Then
                ' HideSelection False keeps the selected row highlighted while focus is elsewhere,
                ' such as in a child form.
                PatientView.HideSelection = False
                ' Current_Num_Patient is the index stored by SelectedIndexChanged, so the
                ' previously chosen patient is restored after the reload; it has to be within
                ' range of the reloaded list.
                PatientView.Items(Current_Num_Patient).Selected = True
                PatientView.Select()
            End If
        End If
        ' Runs after the reselection above has let UpdateResult position Current_Num_Data, and
        ' moves it one further when a new test was just saved.
        If Updated And New_OR_Edit = True Then
            Current_Num_Data = Current_Num_Data + 1
        End If
        ' Restores the normal cursor, which Form_Main_Load and Button_DataReNew_Click set to the
        ' wait cursor.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub SetFormStr()
        ' Captions come from the resources, so they follow the UI culture chosen in
        ' Form_Main_Load, which must call this only after the culture is set.
        Me.Show_Report.Text = My.Resources.Main_Button1
        Me.Button_NewPatient.Text = My.Resources.Main_Button2
        Me.Button_EditPatient.Text = My.Resources.Main_Button3
        Me.Button_DeletePatient.Text = My.Resources.Main_Button4
        Me.Button_DataNew.Text = My.Resources.Main_Button5
        Me.Button_DataReNew.Text = My.Resources.Main_Button6
        Me.Button_DataDell.Text = My.Resources.Main_Button7
        Me.Button_Close.Text = My.Resources.Main_Button8
        Me.Btn_Config.Text = My.Resources.Main_Button9
        Me.Button_Extport.Text = My.Resources.Main_Button10
        Me.RadioButton1.Text = My.Resources.Radio_Text1
        Me.RadioButton2.Text = My.Resources.Radio_Text2
        Me.Label1.Text = My.Resources.Main_Text1
        Me.Label2.Text = My.Resources.Main_Text2
        Me.Label3.Text = My.Resources.Main_Text3
        Me.Label8.Text = My.Resources.Main_Text4
    End Sub
    '
    ' description : フォームロード時の処理
    '
    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor covers culture setup, list setup and the first database read; it is
        ' reset at the end of this handler.
        Me.Cursor = Cursors.WaitCursor

        ' Shared state starts at the first patient and the first test; Activated and
        ' SelectedIndexChanged later keep Current_Num_Patient and Current_Num_Data up to date.
        Pat_Updated = False
        Current_Num_Patient = 0
        Current_Num_Data = 0

        ' The culture is set before SetFormStr and the list setups because both read captions from
        ' My.Resources, which resolve against the current UI culture. A language value other than
        ' 0 or 1 leaves the culture as it is.
        Select Case Torveno_INI.INI_Language
            Case 0  ' Japanese
                My.Application.ChangeUICulture("")
            Case 1  ' English
                My.Application.ChangeUICulture("en")
        End Select

        ' 画面上の文字列の変更
        SetFormStr()
        ' Columns must exist before SetPatient adds rows, since each row adds subitems by position
        ' and the selection handler reads them back by index.
        SetPatientListView()                        ' 被験者リストの設定
        SetResultListView()                         ' 結果リストの設定

        ' データベース開始
        SetDatabase()                               ' データベースの接続開始
        ' SetPatient opens RsPatient on DB_Torveno, so SetDatabase has to run first.
        SetPatient()                                ' 被験者の読み込み
        ' Index 0 on the first load because Current_Num_Patient was just reset; selecting it
        ' raises SelectedIndexChanged, which fills the patient fields and the result list.
        If PatientView.Items.Count <> 0 Then
            PatientView.HideSelection = False
            PatientView.Items(Current_Num_Patient).Selected = True
            PatientView.Select()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    '
    ' description : データベースに接続する
    '
    Private Sub SetDatabase()
        ' データベースに接続
        DB_Torveno.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Torveno_INI.INI_DBName
        ' The connection stays open for the life of the form, and every recordset here (RsPatient,
        ' RsData) opens on it. The file path comes from Torveno_INI.INI_DBName, and a failure to
        ' open throws out of Form_Main_Load.
        DB_Torveno.Open()
    End Sub

    '
    ' description : 被験者の読み込み　　
    '
    Private Sub SetPatient()
        ' i is the index of the row being filled; rows are added in recordset order, so row i
        ' belongs to the i-th patient record read.
        Dim i As Integer
        Dim wkStr As String
        i = 0

        ' 既に読んである被験者の一覧を消去する
        PatientView.Items.Clear()

        ' 被験者にリストを開く
        RsPatient.Open("[Patient]", DB_Torveno, _
                      ADODB.CursorTypeEnum.adOpenDynamic, _
                      ADODB.LockTypeEnum.adLockOptimistic)

        ' Each patient record becomes one row of 11 columns in the order set by
        ' SetPatientListView: GlobalID, PatientID, name, gender, dominant hand, involved hand,
        ' disease, diagnosis, operation date, memo and picture path.
        ' PatientView_SelectedIndexChanged reads them back by these indexes, so a change here must
        ' be matched there.
        While (RsPatient.EOF = False)

            ' 被験者の一覧に追加
            PatientView.Items.Add(CheckNULL(RsPatient![GlobalID].Value))
            PatientView.Items(i).SubItems.Add(CheckNULL(RsPatient![PatientID].Value))
            PatientView.Items(i).SubItems.Add(CheckNULL(RsPatient![PatientName].Value))

            ' 被験者の性別を文字列に変換してリストに表示
            wkStr = CheckNULL(RsPatient![Gender].Value)
            ' A stored -1 means no value was chosen and shows as an empty cell; any other code
            ' becomes text through Gender_Str, which the selection handler maps back to 0 or 1.
            If CInt(wkStr) = -1 Then
                PatientView.Items(i).SubItems.Add(EMPTYSTR)
            Else
                PatientView.Items(i).SubItems.Add(Gender_Str(RsPatient![Gender].Value))
            End If

            ' 被験者の優位手を文字列に変換してリストに表示
            wkStr = CheckNULL(RsPatient![Dominant].Value)
            ' Same -1 rule for the dominant hand; Hand_STR gives the text, which the selection
            ' handler maps back to codes 0 to 3.
            If CInt(wkStr) = -1 Then
                PatientView.Items(i).SubItems.Add(EMPTYSTR)
            Else
                PatientView.Items(i).SubItems.Add(Hand_STR(CheckNULL(RsPatient![Dominant].Value)))
            End If

            ' 被験者の患手を文字列に変換してリストに表示
            wkStr = CheckNULL(RsPatient![Involved].Value)
            If CInt(wkStr) = -1 Then
                PatientView.Items(i).SubItems.Add(EMPTYSTR)
            Else
                PatientView.Items(i).SubItems.Add(Hand_STR(CheckNULL(RsPatient![Involved].Value)))
            End If

            ' Disease and diagnosis are copied as stored, with CheckNULL applied to the database
            ' values.
            PatientView.Items(i).SubItems.Add(CheckNULL(RsPatient![Disease].Value))
            PatientView.Items(i).SubItems.Add(CheckNULL(RsPatient![Diagnosis].Value))

            ' 被験者の手術日を付加
            If (CDate(RsPatient![Operation_Date].Value) <> EmptyDate) Then
                ' An operation date equal to EmptyDate shows as an empty cell, and on selection an
                ' empty cell turns back into EmptyDate, which Button_DataNew_Click treats as no
                ' operation date.
                PatientView.Items(i).SubItems.Add(CheckNULL(RsPatient![Operation_Date].Value))
            Else
                PatientView.Items(i).SubItems.Add(EMPTYSTR)
            End If

            ' 被験者のMEMO,写真を付加
            PatientView.Items(i).SubItems.Add(CheckNULL(RsPatient![MEMO].Value))
            ' The picture path goes into a zero-width column, so it travels with the row without
            ' being shown.
            PatientView.Items(i).SubItems.Add(CheckNULL(RsPatient![Picture].Value))

            ' 次の被験者の表示
            RsPatient.MoveNext()
            ' After the loop i is the number of rows added, so the last index, kept in
            ' Num_patient, is i - 1.
            i = i + 1
        End While

        ' 被験者のリストを閉じる
        RsPatient.Close()

        ' 被験者の数保存
        Num_patient = i - 1

        ' 被験者が一人もいない場合
        If i = 0 Then
            ' With no patients at all the detail fields are blanked, a white placeholder image
            ' from the program folder is shown and CurrentPatient.GlobalID is cleared, since no
            ' SelectedIndexChanged will come to do it.
            Me.TextBox_PatInfo1.Text = ""
            Me.TextBox_PatInfo2.Text = ""
            Me.TextBox_PatInfo3.Text = ""
            Me.TextBox_PatInfo4.Text = ""
            Me.TextBox_PatInfo5.Text = ""
            Me.Patient_Pic.SizeMode = PictureBoxSizeMode.Zoom
            Dim wkDir As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "WhiteImage.jpg")
            Me.Patient_Pic.Image = Image.FromFile(wkDir)
            CurrentPatient.GlobalID = EMPTYSTR
        End If
    End Sub

    '
    ' description : 被験者リストの設定
    '
    Private Sub SetPatientListView()
        With PatientView
            ' リストの設定と名前の決定
            .View = View.Details
            .FullRowSelect = True
            ' Column 0 (GlobalID) and the last column (picture path) have width 0: they hold data
            ' the code reads back but the user doesn't see. The CSV export builds its header from
            ' the same resource names.
            .Columns.Add(My.Resources.PatientListItem1, 0, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem2, 100, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem3, 130, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem4, 70, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem5, 70, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem6, 70, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem7, 120, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem8, 120, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem9, 105, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem10, 250, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.PatientListItem11, 0, HorizontalAlignment.Left)
        End With
    End Sub

    '
    ' description : 結果一覧リストの設定
    '
    Private Sub SetResultListView()
        With ResultView
            ' リストの設定と名前の決定
            .View = View.Details
            .FullRowSelect = True
            ' Column 0 holds the Test_ID with width 0, and the last column holds the video save
            ' time, also hidden. ResultView_SelectedIndexChanged reads subitems 0, 8 and 9 by
            ' position, so the column order here must match the row layout in UpdateResult.
            .Columns.Add(My.Resources.ResultListItem1, 0, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.ResultListItem2, 95, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.ResultListItem3, 55, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.ResultListItem4, 110, HorizontalAlignment.Left)
            .Columns.Add(My.Resources.ResultListItem5, 115, HorizontalAlignment.Center)
            .Columns.Add(My.Resources.ResultListItem6, 115, HorizontalAlignment.Center)
            .Columns.Add(My.Resources.ResultListItem7, 115, HorizontalAlignment.Center)
            .Columns.Add(My.Resources.ResultListItem8, 115, HorizontalAlignment.Center)
            .Columns.Add("AVIFileName", 115, HorizontalAlignment.Center)
            .Columns.Add("AVITime", 0, HorizontalAlignment.Center)

        End With
    End Sub

    '
    ' description : 被験者を選択した時の処理
    '
    Private Sub PatientView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientView.SelectedIndexChanged
        Dim Item As System.Windows.Forms.ListViewItem
        Dim wkFName As String
        Dim wkFNmae2 As String
        Dim wkStr As String
        Dim is_slct As Boolean = False

        ' データのテストIDを初期化(新規保存によって表示される為)
        CurrentData.TestID = EMPTYSTR

        ' ListView raises this event with no selection both when the user clears it and between
        ' the deselect and select steps of moving to another row. In that state the details,
        ' picture and result list are cleared and the test buttons disabled; they are set again
        ' once a row is selected.
        If PatientView.SelectedItems.Count = 0 Then

            ' 被験者の一覧表示部分を初期化
            Me.TextBox_PatInfo1.Text = ""
            Me.TextBox_PatInfo2.Text = ""
            Me.TextBox_PatInfo3.Text = ""
            Me.TextBox_PatInfo4.Text = ""
            Me.TextBox_PatInfo5.Text = ""
            Me.Patient_Pic.Image = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "WhiteImage.jpg"))

            ' データ一覧の表示を消す
            Me.ResultView.Items.Clear()

            ' ボタンを操作できないようにする
            Me.Button_DataNew.Enabled = False
            Me.Button_DataDell.Enabled = False
            Me.Button_DataReNew.Enabled = False
            Exit Sub
        End If

        ' 選択されている被験者の表示部分の変化
        For Each Item In Me.PatientView.SelectedItems
            ' For each selected row (the last one wins if several are) the fields below are shown
            ' and copied into CurrentPatient.
            Dim wk_date As String

            '　項目があれば変更している事にする
            is_slct = True

            ' 被験者基本データの表示
            Me.TextBox_PatInfo1.Text = Item.SubItems(0).Text
            Me.TextBox_PatInfo2.Text = Item.SubItems(1).Text
            Me.TextBox_PatInfo3.Text = Item.SubItems(2).Text
            Me.TextBox_PatInfo4.Text = Item.SubItems(3).Text
            ' The fifth field shows subitem 8, the operation date, not subitem 4.
            Me.TextBox_PatInfo5.Text = Item.SubItems(8).Text

            '被験者の写真の表示
            If (Item.SubItems(10).Text <> EMPTYSTR) Then
                ' The picture path in subitem 10 decides the image: the file itself if it exists,
                ' otherwise a language-specific no-image file from the picture subfolder of the
                ' data folder. If that file is missing too, the previous image stays.
                With Patient_Pic
                    .SizeMode = PictureBoxSizeMode.Zoom
                    wkFName = Item.SubItems(10).Text
                    If (System.IO.File.Exists(wkFName) = True) Then
                        ' Image.FromFile keeps the file locked while the image is in use, so the
                        ' earlier picture is released when it is replaced.
                        If .Image IsNot Nothing Then .Image.Dispose()
                        .Image = Image.FromFile(wkFName)
                    Else
                        ' 写真ファイルが無い場合には no Image.jpg に差し替え
                        ' 見つからない場合は手術状況を表示するのを止める
                        If Torveno_INI.INI_Language = 0 Then
                            wkFName = IO.Path.Combine(Torveno_INI.INI_DataPath, "picture", "NOImage.jpg")
                        Else
                            wkFName = IO.Path.Combine(Torveno_INI.INI_DataPath, "picture", "NOImage_en.jpg")
                        End If
                        ' Dir finds no match when the file is absent, so the image is replaced
                        ' only when the fallback file exists.
                        If (Dir(wkFName) <> "") Then
                            If .Image IsNot Nothing Then .Image.Dispose()
                            .Image = Image.FromFile(wkFName)
                        End If
                    End If
                End With
            Else
                With Patient_Pic
                    .SizeMode = PictureBoxSizeMode.Zoom
                    If Torveno_INI.INI_Language = 0 Then
                        wkFNmae2 = IO.Path.Combine(Torveno_INI.INI_DataPath, "picture", "NOImage.jpg")
                    Else
                        wkFNmae2 = IO.Path.Combine(Torveno_INI.INI_DataPath, "picture", "NOImage_en.jpg")
                    End If
                    If (Dir(wkFNmae2) <> "") Then
                        If .Image IsNot Nothing Then .Image.Dispose()
                        .Image = Image.FromFile(wkFNmae2)
                    End If
                End With
            End If

            ' 変数に被験者の基本データを格納
            CurrentPatient.GlobalID = Item.SubItems(0).Text
            CurrentPatient.PatientID = Item.SubItems(1).Text
            CurrentPatient.PatientName = Item.SubItems(2).Text

            ' Display texts are turned back into stored codes by comparing with the same lookup
            ' tables used in SetPatient: an empty cell becomes EMPTYSTR, Gender_Str(0) becomes 0
            ' and Gender_Str(1) becomes 1. Text matching none of them leaves the previous
            ' patient's value in place.
            wkStr = Item.SubItems(3).Text
            If (wkStr = EMPTYSTR) Then
                CurrentPatient.Gender = EMPTYSTR
            ElseIf (wkStr = Gender_Str(0)) Then
                CurrentPatient.Gender = 0
            ElseIf (wkStr = Gender_Str(1)) Then
                CurrentPatient.Gender = 1
            End If

            ' The hand fields use the four Hand_STR entries, giving codes 0 to 3 for the dominant
            ' and the involved hand alike.
            wkStr = Item.SubItems(4).Text
            If (wkStr = EMPTYSTR) Then
                CurrentPatient.Dominant = EMPTYSTR
            ElseIf (wkStr = Hand_STR(0)) Then
                CurrentPatient.Dominant = 0
            ElseIf (wkStr = Hand_STR(1)) Then
                CurrentPatient.Dominant = 1
            ElseIf (wkStr = Hand_STR(2)) Then
                CurrentPatient.Dominant = 2
            ElseIf (wkStr = Hand_STR(3)) Then
                CurrentPatient.Dominant = 3
            End If

            wkStr = Item.SubItems(5).Text
            If (wkStr = EMPTYSTR) Then
                CurrentPatient.Involved = EMPTYSTR
            ElseIf (wkStr = Hand_STR(0)) Then
                CurrentPatient.Involved = 0
            ElseIf (wkStr = Hand_STR(1)) Then
                CurrentPatient.Involved = 1
            ElseIf (wkStr = Hand_STR(2)) Then
                CurrentPatient.Involved = 2
            ElseIf (wkStr = Hand_STR(3)) Then
                CurrentPatient.Involved = 3
            End If
            CurrentPatient.Disease = Item.SubItems(6).Text
            CurrentPatient.Diagnosis = Item.SubItems(7).Text
            wk_date = Item.SubItems(8).Text
            ' An empty cell restores EmptyDate; otherwise the shown text is converted back into a
            ' Date, so the text written by SetPatient has to parse in the current culture.
            If (wk_date = EMPTYSTR) Then
                CurrentPatient.Ope_Date = EmptyDate
            Else
                CurrentPatient.Ope_Date = Item.SubItems(8).Text
            End If
            CurrentPatient.MEMO = Item.SubItems(9).Text
            ' The row index stored next lets the Activated handler reselect this patient after the
            ' list is rebuilt.
            CurrentPatient.Picture = Item.SubItems(10).Text

            ' 選択した被験者の固有のindexを保存
            Current_Num_Patient = Item.Index
        Next

        ' is_slct is True whenever the loop ran, so the results are reloaded for the selected
        ' patient. NewPatientResistered is cleared so later activations reselect by
        ' Current_Num_Patient instead of the last row.
        If is_slct = True Then
            ' 選択された時の処理
            NewPatientResistered = False
            ' Only the new-test button is enabled here; UpdateResult enables delete and re-entry
            ' when the patient has at least one test.
            Button_DataNew.Enabled = True

            ' 結果値の更新
            UpdateResult()
        End If

        ' ラジオボタン：グラフ表示を選択した場合
        If (RadioButton2.Checked) Then
            ' データ一覧の表示を消す
            PictureBox_G1.Visible = True
            ' In graph mode the graph is redrawn for the new patient after UpdateResult has filled
            ' Score_On_Gragh, and delete and re-entry are turned off again even though
            ' UpdateResult has just enabled them.
            Button_DataDell.Enabled = False
            Button_DataReNew.Enabled = False
            Call SetGraph()
        End If

    End Sub

    '
    ' description : 新規患者を編集する場合
    '
    Private Sub Button_NewPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NewPatient.Click
        Pat_Updated = False
        ' Pat_Updated is cleared before the patient form opens; "N" here and "E" in
        ' Button_EditPatient_Click are the two values this form writes to Patient_New_Or_Edit.
        Patient_New_Or_Edit = "N"
        Dim fpat As New FPatient

        fpat.MdiParent = Form_MDI
        ' Shown non-modally; the new row appears when this form is activated again and SetPatient
        ' reloads the list.
        fpat.Show()
    End Sub

    '
    ' description : 被験者情報を編集する場合
    '
    Private Sub Button_EditPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_EditPatient.Click
        '何も選択されていない場合
        If PatientView.Items.Count = 0 Then
            MsgBox(My.Resources.Main_Message6, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If PatientView.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.Main_Message8, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' An empty GlobalID means no patient is loaded (SetPatient clears it when the table is
        ' empty), and then nothing opens.
        If (CurrentPatient.GlobalID <> EMPTYSTR) Then
            Patient_New_Or_Edit = "E"
            Pat_Updated = False

            ' 手術日を記憶
            wkOpeDate = CurrentPatient.Ope_Date
            ' The operation date before editing and this flag make the next UpdateResult rewrite
            ' each test's month count if the date was changed; UpdateResult clears the flag after
            ' one pass.
            isEditPatient = True

            Dim fpat As New FPatient
            fpat.MdiParent = Form_MDI
            fpat.Show()
        End If
    End Sub

    '
    ' description : 被験者を削除する場合
    '
    Private Sub Button_DeletePatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeletePatient.Click
        Dim ret As DialogResult
        Dim Fname As String

        '何も選択されていない場合
        If PatientView.Items.Count = 0 Then
            MsgBox(My.Resources.Main_Message3, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If PatientView.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.Main_Message8, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' MsgBox returns a MsgBoxResult, and its Yes has the same value as DialogResult.Yes, so
        ' the comparison after conversion works.
        ret = MsgBox(My.Resources.Main_Message1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If ret = DialogResult.Yes Then

            '被験者の削除處理　テストがある場合にはデータも削除
            RsPatient.Open("[Patient] where [GlobalID]='" + Replace(CurrentPatient.GlobalID, "'", "''") + "'", DB_Torveno, _
                       ADODB.CursorTypeEnum.adOpenDynamic, _
                       ADODB.LockTypeEnum.adLockOptimistic)
            ' Deletes the current record of the recordset opened by GlobalID, the first match;
            ' single quotes in the ID were doubled above so it stays one SQL string literal.
            RsPatient.Delete()
            RsPatient.Close()

            '検査データを削除
            ' We need to delete the records like this because the function DELETE doesn't work right now.
            RsData.Open("[data] where [GlobalID]='" + Replace(CurrentPatient.GlobalID, "'", "''") + "' order by [id]", DB_Torveno, _
                       ADODB.CursorTypeEnum.adOpenDynamic, _
                       ADODB.LockTypeEnum.adLockOptimistic)

            ' Each test of the patient is removed one at a time: its video file first, if the path
            ' is set and the file exists, then the record. After Delete the ADO cursor stays on
            ' the deleted record, so MoveNext is needed to reach the next one.
            Do Until RsData.EOF = True
                If RsData.Fields("AVIFileName").Value.ToString() <> "" Then
                    'ビデオを消します
                    Fname = RsData.Fields("AVIFileName").Value
                    If (Dir(Fname) <> "") Then
                        System.IO.File.Delete(Fname)
                    End If
                End If

                'データの消します
                RsData.Delete()
                RsData.MoveNext()
            Loop
            RsData.Close()

            '被験者の一覧の再表示
            SetPatient()
            ' After the reload the first remaining patient is selected, which raises
            ' SelectedIndexChanged; if no patients remain, SetPatient has already blanked the
            ' detail fields.
            If PatientView.Items.Count <> 0 Then
                PatientView.Items(0).Selected = True
                PatientView.Items(0).Focused = True
            End If

            ' The result list is refreshed for whatever CurrentPatient now holds.
            UpdateResult()      ' 結果値の更新
        End If
    End Sub

    '
    ' description : データを再入力する場合
    '
    Private Sub Button_DataReNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DataReNew.Click

        '被験者の一覧と表示データを選択していないと使用できない
        If ResultView.Items.Count = 0 Then
            ' Re-entry needs a result row selected and a TestID set by
            ' ResultView_SelectedIndexChanged; each check shows its own message.
            MsgBox(My.Resources.Main_Message9, MsgBoxStyle.Critical)
            Exit Sub
        End If
        If ResultView.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.Main_Message10, MsgBoxStyle.Critical)
            Exit Sub
        End If

        '選択されていない場合にはエラーを返す　
        If (CurrentData.TestID = EMPTYSTR) Then
            MsgBox(My.Resources.Main_Message6, MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The wait cursor is reset by the Activated handler when focus returns to this form.
        Cursor = Cursors.WaitCursor

        ' False makes the later row selection keep the chosen test instead of jumping to the last
        ' row, as it does after a new entry.
        New_OR_Edit = False '変更　前のデータを使用
        Dim ftest As New Form_Test
        ftest.mOpeDate = CurrentPatient.Ope_Date

        ftest.MdiParent = Form_MDI
        ftest.Show()
    End Sub

    '
    ' description : 結果値の更新
    '
    Private Sub UpdateResult()
        ' i counts result rows; DataCount counts graph slots, two per test.
        Dim i As Integer
        i = 0
        DataCount = 0

        ResultView.Items.Clear()
        ' Tests are read in id order, so list rows and buffer pairs follow that order; the order
        ' of the graph is set later by Sort_Score_On_Gragh.
        RsData.Open("[data] where [GlobalID]='" + Replace(CurrentPatient.GlobalID, "'", "''") + "' order by [id]", DB_Torveno, _
                  ADODB.CursorTypeEnum.adOpenDynamic, _
                  ADODB.LockTypeEnum.adLockOptimistic)
        While (RsData.EOF = False)
            ' Each test takes two slots, the first for side 1 and the second for side 2. ReDim
            ' Preserve to index DataCount keeps earlier pairs and leaves one spare slot at the
            ' end: after three tests DataCount is 6, slots 0 to 5 hold the pairs and the arrays
            ' have 7 elements. Score_On_Gragh grows too so the sort can write into it.
            DataCount = DataCount + 2
            ReDim Preserve Score_On_Gragh(DataCount)
            ReDim Preserve Score_On_Gragh_buff(DataCount)

            Dim wkAviFName As String
            Dim wkAviSaveTime As Double
            Dim wkItem As ListViewItem
            Dim outData As OutTestData
            Dim wk1 As Long
            Dim wkTestDate As String

            ' データは　GlobalID　がなければ表示しない
            ' 結果一覧に追加
            wkItem = New ListViewItem(CheckNULL(RsData![Test_ID].Value))
            ' Row layout matches SetResultListView: Test_ID, test date, test hand text, month and
            ' week text, four score strings from OutTestData, video path and save time.
            With wkItem
                .SubItems.Add(CheckNULL(RsData![TestDate].Value))
                .SubItems.Add(Hand_STR(RsData![Test_hand].Value))

                'データの月を入力
                If isEditPatient AndAlso wkOpeDate <> CurrentPatient.Ope_Date Then

                    ' Only on the first reload after a patient edit that changed the operation
                    ' date: the month count is recomputed with DateDiff by month between the new
                    ' operation date and the test date and written to the record. DateDiff counts
                    ' calendar month boundaries crossed, so a test a few days after the operation
                    ' but in the following month gives 1. ADO saves the pending change when
                    ' MoveNext leaves the record.
                    wkTestDate = CheckNULL(RsData![TestDate].Value)   ' 試験の時間
                    wk1 = DateDiff(DateInterval.Month, CurrentPatient.Ope_Date, DateValue(wkTestDate))
                    RsData![month].Value = CStr(wk1)
                End If

                ' Months are shown with an estimate in weeks at four per month: a stored Month of
                ' 3 shows as 3 months (12 weeks), with the units taken from the resources.
                .SubItems.Add(CheckNULL(RsData![Month].Value) & My.Resources.Unit_Month & "(" & CheckNULL(CInt(RsData![Month].Value) * 4 & My.Resources.Unit_Week & ")"))
                outData = New OutTestData
                ' CalcTestData reads the scores from the current RsData record, so it has to run
                ' before the MoveNext below; ExportPatient passes True where this passes False.
                outData.CalcTestData(RsData, False)
                .SubItems.Add(outData.mUndo_Str)
                .SubItems.Add(outData.mChikaku_Str)
                .SubItems.Add(outData.mitami_Str)
                .SubItems.Add(outData.mTotal_Str)

                wkAviFName = CheckNULL(RsData![AVIFileName].Value)
                .SubItems.Add(wkAviFName)
                ' A missing video save time is stored as 0, so the hidden column always holds a
                ' number for CDbl in ResultView_SelectedIndexChanged.
                If IsDBNull(RsData![AVISaveTime].Value) Then
                    wkAviSaveTime = 0
                Else
                    wkAviSaveTime = RsData![AVISaveTime].Value
                End If

                .SubItems.Add(CStr(wkAviSaveTime))
                .ToolTipText = "aaaa"
                ResultView.Items.Add(wkItem)

                ' データの取得
                RsData.MoveNext()
                ' 結果値・グラフ
                Score_On_Gragh_buff(DataCount - 2).Week = CInt(outData.Out_Month)
                ' Both slots of the pair get the same week and hand so the sort can move them
                ' together; Test_Side tells SetGraph which marker shape to draw.
                Score_On_Gragh_buff(DataCount - 1).Week = CInt(outData.Out_Month)
                Score_On_Gragh_buff(DataCount - 2).Test_Hand = outData.Out_Hand
                Score_On_Gragh_buff(DataCount - 1).Test_Hand = outData.Out_Hand
                Score_On_Gragh_buff(DataCount - 2).Test_Side = My.Resources.Test_Side1_Full
                Score_On_Gragh_buff(DataCount - 1).Test_Side = My.Resources.Test_Side2_Full

                ' The side of the test decides which slot carries a score: a one-sided test gives
                ' the other slot -1, which SetGraph skips, and a bilateral test fills both. Each
                ' score is Out_Undo plus Out_Chikaku for that side plus Out_Itami_Ave, formatted
                ' to two decimals. A side value matching no case leaves both scores as they were.
                Select Case outData.Out_Side
                    Case ExamData.Test_Sub.ENUM_R  ' 右
                        Score_On_Gragh_buff(DataCount - 2).Score = Format(outData.Out_Undo(1) + outData.Out_Chikaku(1) + outData.Out_Itami_Ave, "0.#0")
                        Score_On_Gragh_buff(DataCount - 1).Score = -1
                    Case ExamData.Test_Sub.ENUM_L  ' 左
                        Score_On_Gragh_buff(DataCount - 2).Score = -1
                        Score_On_Gragh_buff(DataCount - 1).Score = Format(outData.Out_Undo(2) + outData.Out_Chikaku(2) + outData.Out_Itami_Ave, "0.#0")
                    Case ExamData.Test_Sub.ENUM_B  ' 両側
                        Score_On_Gragh_buff(DataCount - 2).Score = Format(outData.Out_Undo(1) + outData.Out_Chikaku(1) + outData.Out_Itami_Ave, "0.#0")
                        Score_On_Gragh_buff(DataCount - 1).Score = Format(outData.Out_Undo(2) + outData.Out_Chikaku(2) + outData.Out_Itami_Ave, "0.#0")
                End Select
            End With

            i = i + 1
        End While
        ' Cleared here so the month rewrite above happens only once per patient edit.
        isEditPatient = False
        RsData.Close()

        ' Sorts the pairs by week into Score_On_Gragh, which SetGraph draws from.
        Sort_Score_On_Gragh(DataCount)

        ' データを新規入力し直して更新した時に
        ' データIDをアップデートするのに使う変数　
        If New_OR_Edit And Updated Then
            ' After a new test was saved, the last row in id order (i - 1) is selected.
            Current_Num_Data = i - 1
        End If
        ' An index beyond the list, for example 5 when the patient has three tests, falls back to
        ' 0; with no tests i - 1 is -1 and the value becomes 0 as well.
        If Current_Num_Data > (i - 1) Then
            Current_Num_Data = 0
        End If
        If ResultView.Items.Count <> 0 Then
            ResultView.HideSelection = False
            ' Selecting the row raises ResultView_SelectedIndexChanged, which sets
            ' CurrentData.TestID and the video fields before TextBox1 is filled from it.
            ResultView.Items(Current_Num_Data).Selected = True
            ResultView.Select()
            TextBox1.Text = CurrentData.TestID
        Else
            CurrentData.TestID = EMPTYSTR
            TextBox1.Text = CurrentData.TestID
        End If

        ' DataCount is 0 only when no test was read, and then delete and re-entry are disabled.
        If (DataCount = 0) Then
            Button_DataReNew.Enabled = False
            Button_DataDell.Enabled = False
        Else
            Button_DataReNew.Enabled = True
            Button_DataDell.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Orders the test pairs in Score_On_Gragh_buff by week and copies them into Score_On_Gragh,
    ''' keeping each pair's two slots together. Only the first slot of each pair is compared, since
    ''' both carry the same week. order_month is built by insertion and lists record numbers from
    ''' lowest week to highest.
    ''' </summary>
    Private Sub Sort_Score_On_Gragh(ByVal aDataCount As Integer)
        ' With no tests there is nothing to copy, and order_month would have no records to hold.
        If aDataCount = 0 Then
            Exit Sub
        End If
        Dim i, j, m As Integer
        Dim n As Integer

        ' 月毎にソートする、右手左手で分けてソートすると文字列のソートアルゴリズムを入れる必要がある
        n = aDataCount / 2
        ' aDataCount is always even, so n is the number of records. The array gets n+1 slots so
        ' the right shift below can write index n. A value of -1 marks a slot not filled yet.
        Dim order_month(n) As Integer

        ' 配列初期化
        For i = 0 To n
            order_month(i) = -1
        Next
        ' ソート処理 在る程度の時間かかる(バブルsort)
        m = 0
        ' Example with weeks 4, 2, 6 for records 0, 1, 2: record 0 goes to slot 0; record 1 finds
        ' no placed week below 2, is inserted at 0 and pushes record 0 to slot 1; record 2 finds
        ' two smaller weeks and goes to slot 2, giving order 1, 0, 2 and weeks 2, 4, 6.
        For i = 0 To n - 1
            Dim InsertCount As Integer
            Dim NewMonth As Integer
            NewMonth = Score_On_Gragh_buff(2 * i).Week
            InsertCount = 0
            ' InsertCount is how many records already placed have a smaller week. j runs to m,
            ' which equals i here, so the new record is compared with itself too, but it never
            ' counts since its week is not smaller than itself. A record whose week equals earlier
            ' ones lands before them.
            For j = 0 To m
                If Score_On_Gragh_buff(2 * j).Week < NewMonth Then
                    InsertCount = InsertCount + 1
                End If
            Next
            ' Shifts slots InsertCount to n - 1 one place right, working from the end backwards so
            ' nothing is overwritten before it moves; slot n is the spare that receives the last
            ' value.
            For j = 1 To (n - InsertCount)
                order_month(n + 1 - j) = order_month(n - j)
            Next
            order_month(InsertCount) = i
            m = m + 1
        Next
        ' Each sorted record number r copies buffer slots 2r and 2r + 1 into the next pair of
        ' Score_On_Gragh.
        For i = 0 To n - 1
            Score_On_Gragh(2 * i) = Score_On_Gragh_buff(2 * order_month(i))
            Score_On_Gragh(2 * i + 1) = Score_On_Gragh_buff(2 * order_month(i) + 1)
        Next
    End Sub

    '
    ' description : 結果値の更新
    '
    Private Sub UpdateResult1()
        ' Fills the result list like UpdateResult but computes every score here from the raw
        ' fields instead of through OutTestData, and writes graph pairs straight into
        ' Score_On_Gragh without sorting.
        Dim i As Integer
        Dim wkAviFName As String
        Dim wkSaveTime As Double
        Dim Semes_Ave(2) As Double
        Dim S2PD_Ave(2) As Double
        Dim Solom_Ave(2) As Double
        Dim Undou_Ave(2) As Double
        Dim STI_Ave(6) As Double
        Dim STI_Ave2(6) As Double
        Dim MMT_Ave(2) As Double
        Dim Grip_Ave(2) As Double
        Dim Grip_Str(2) As String
        Dim Itami_Ave(2) As Double
        Dim Itami_Str As String
        Dim Total_Ave(2) As Double
        Dim Total_Str(2) As String
        Dim Undo_Side_Num(2) As String
        Dim Chikaku_Side_Num(2) As Double
        Dim Grip_Ave_NoStr(2) As Double
        Dim wkTestHand As String
        Dim wkMonth As String
        Dim wkHand_Left_Right As String

        i = 0
        DataCount = 0
        ResultView.Items.Clear()
        RsData.Open("[data] where [GlobalID]='" + Replace(CurrentPatient.GlobalID, "'", "''") + "' order by [id]", DB_Torveno, _
                   ADODB.CursorTypeEnum.adOpenDynamic, _
                   ADODB.LockTypeEnum.adLockOptimistic)
        While (RsData.EOF = False)
            ' Two graph slots per test as in UpdateResult; only Score_On_Gragh grows, since no
            ' sort buffer is used here.
            DataCount = DataCount + 2
            ReDim Preserve Score_On_Gragh(DataCount)

            ' データは　GlobalID　がなければ表示しない
            ' 結果一覧に追加
            ResultView.Items.Add(CheckNULL(RsData![Test_ID].Value))
            ResultView.Items(i).SubItems.Add(CheckNULL(RsData![TestDate].Value))
            ResultView.Items(i).SubItems.Add(Hand_STR(RsData![Test_hand].Value))
            ResultView.Items(i).SubItems.Add(CheckNULL(RsData![Month].Value) & My.Resources.Unit_Month & "(" & CheckNULL(CInt(RsData![Month].Value) * 4 & My.Resources.Unit_Week & ")"))
            wkHand_Left_Right = CheckNULL(RsData![Test_Side].Value)
            wkTestHand = Hand_STR(RsData![Test_hand].Value)
            wkMonth = CheckNULL(RsData![Month].Value)

            ' The raw scores go into arrays indexed from 1, slot 0 unused here. The STI fields are
            ' split into two groups of 18, STI_01 to STI_18 and STI_20 to STI_37, one group per
            ' side.
            SEMES_Score(1) = CheckField(RsData![SMS_01].Value)
            SEMES_Score(2) = CheckField(RsData![SMS_02].Value)
            SEMES_Score(3) = CheckField(RsData![SMS_03].Value)
            SEMES_Score(4) = CheckField(RsData![SMS_04].Value)
            SEMES_Score(5) = CheckField(RsData![SMS_05].Value)
            SEMES_Score(6) = CheckField(RsData![SMS_06].Value)

            S2PD_Score(1) = CheckField_S2PD(RsData![S2PD_01].Value)
            S2PD_Score(2) = CheckField_S2PD(RsData![S2PD_02].Value)

            STI_SCORE_01(1) = RsData![STI_01].Value
            STI_SCORE_01(2) = RsData![STI_02].Value
            STI_SCORE_01(3) = RsData![STI_03].Value
            STI_SCORE_01(4) = RsData![STI_04].Value
            STI_SCORE_01(5) = RsData![STI_05].Value
            STI_SCORE_01(6) = RsData![STI_06].Value
            STI_SCORE_01(7) = RsData![STI_07].Value
            STI_SCORE_01(8) = RsData![STI_08].Value
            STI_SCORE_01(9) = RsData![STI_09].Value
            STI_SCORE_01(10) = RsData![STI_10].Value
            STI_SCORE_01(11) = RsData![STI_11].Value
            STI_SCORE_01(12) = RsData![STI_12].Value
            STI_SCORE_01(13) = RsData![STI_13].Value
            STI_SCORE_01(14) = RsData![STI_14].Value
            STI_SCORE_01(15) = RsData![STI_15].Value
            STI_SCORE_01(16) = RsData![STI_16].Value
            STI_SCORE_01(17) = RsData![STI_17].Value
            STI_SCORE_01(18) = RsData![STI_18].Value

            STI_SCORE_02(1) = RsData![STI_20].Value
            STI_SCORE_02(2) = RsData![STI_21].Value
            STI_SCORE_02(3) = RsData![STI_22].Value
            STI_SCORE_02(4) = RsData![STI_23].Value
            STI_SCORE_02(5) = RsData![STI_24].Value
            STI_SCORE_02(6) = RsData![STI_25].Value
            STI_SCORE_02(7) = RsData![STI_26].Value
            STI_SCORE_02(8) = RsData![STI_27].Value
            STI_SCORE_02(9) = RsData![STI_28].Value
            STI_SCORE_02(10) = RsData![STI_29].Value
            STI_SCORE_02(11) = RsData![STI_30].Value
            STI_SCORE_02(12) = RsData![STI_31].Value
            STI_SCORE_02(13) = RsData![STI_32].Value
            STI_SCORE_02(14) = RsData![STI_33].Value
            STI_SCORE_02(15) = RsData![STI_34].Value
            STI_SCORE_02(16) = RsData![STI_35].Value
            STI_SCORE_02(17) = RsData![STI_36].Value
            STI_SCORE_02(18) = RsData![STI_37].Value

            Solom_Score(1) = CheckField_SLM(RsData![SLM_01].Value)
            Solom_Score(2) = CheckField_SLM(RsData![SLM_02].Value)
            Solom_Score(3) = CheckField_SLM(RsData![SLM_03].Value)

            ' Semes_Weinstein_SensoryToolは左手、右手があり、それぞれの平均を/3で・・
            Semes_Ave(1) = Format((SEMES_Score(1) + SEMES_Score(2) + SEMES_Score(3)) / (3 * 5), "0.#0")
            ' Each side's SEMES value is the sum of its three scores divided by 3 * 5: scores 5, 4
            ' and 3 give 12 / 15 = 0.80.
            Semes_Ave(2) = Format((SEMES_Score(4) + SEMES_Score(5) + SEMES_Score(6)) / (3 * 5), "0.#0")
            ' S2PD per side is the single stored score divided by 3.
            S2PD_Ave(1) = Format((S2PD_Score(1) / 3), "0.#0")
            S2PD_Ave(2) = Format((S2PD_Score(2) / 3), "0.#0")
            ' Each STI average comes from CheckField_STI over three consecutive scores, giving six
            ' per side; the six are averaged into Chikaku_Side_Num.
            STI_Ave(1) = CheckField_STI(STI_SCORE_01(1), STI_SCORE_01(2), STI_SCORE_01(3))
            STI_Ave(2) = CheckField_STI(STI_SCORE_01(4), STI_SCORE_01(5), STI_SCORE_01(6))
            STI_Ave(3) = CheckField_STI(STI_SCORE_01(7), STI_SCORE_01(8), STI_SCORE_01(9))
            STI_Ave(4) = CheckField_STI(STI_SCORE_01(10), STI_SCORE_01(11), STI_SCORE_01(12))
            STI_Ave(5) = CheckField_STI(STI_SCORE_01(13), STI_SCORE_01(14), STI_SCORE_01(15))
            STI_Ave(6) = CheckField_STI(STI_SCORE_01(16), STI_SCORE_01(17), STI_SCORE_01(18))

            STI_Ave2(1) = CheckField_STI(STI_SCORE_02(1), STI_SCORE_02(2), STI_SCORE_02(3))
            STI_Ave2(2) = CheckField_STI(STI_SCORE_02(4), STI_SCORE_02(5), STI_SCORE_02(6))
            STI_Ave2(3) = CheckField_STI(STI_SCORE_02(7), STI_SCORE_02(8), STI_SCORE_02(9))
            STI_Ave2(4) = CheckField_STI(STI_SCORE_02(10), STI_SCORE_02(11), STI_SCORE_02(12))
            STI_Ave2(5) = CheckField_STI(STI_SCORE_02(13), STI_SCORE_02(14), STI_SCORE_02(15))
            STI_Ave2(6) = CheckField_STI(STI_SCORE_02(16), STI_SCORE_02(17), STI_SCORE_02(18))

            Chikaku_Side_Num(1) = Format((STI_Ave(1) + STI_Ave(2) + STI_Ave(3) + STI_Ave(4) + STI_Ave(5) + STI_Ave(6)) / 6, "0.#0")
            Chikaku_Side_Num(2) = Format((STI_Ave2(1) + STI_Ave2(2) + STI_Ave2(3) + STI_Ave2(4) + STI_Ave2(5) + STI_Ave2(6)) / 6, "0.#0")
            ' Solom_Ave(1) is the sum of three scores over 3 * 4, and it is used for both sides in
            ' Undou_Ave.
            Solom_Ave(1) = Format((Solom_Score(1) + Solom_Score(2) + Solom_Score(3)) / (3 * 4), "0.#0")
            ' Undou_Ave per side is the mean of four parts, SEMES, S2PD, the STI mean and Solom:
            ' 0.80, 1.00, 0.60 and 0.60 give 3.00 / 4 = 0.75.
            Undou_Ave(1) = Format(((Semes_Ave(1) + S2PD_Ave(1) + Chikaku_Side_Num(1) + Solom_Ave(1))) / 4, "0.#0")
            Undou_Ave(2) = Format(((Semes_Ave(2) + S2PD_Ave(2) + Chikaku_Side_Num(2) + Solom_Ave(1))) / 4, "0.#0")

            ' Test_Side chooses which side's value the cell shows; a bilateral test shows both, on
            ' two lines.
            Select Case CInt(RsData![Test_Side].Value)
                Case ExamData.Test_Sub.ENUM_R
                    Undo_Side_Num(1) = My.Resources.Test_Side1 & "=" & Undou_Ave(1)
                Case ExamData.Test_Sub.ENUM_L
                    Undo_Side_Num(1) = My.Resources.Test_Side2 & "=" & Undou_Ave(2)
                Case ExamData.Test_Sub.ENUM_B
                    Undo_Side_Num(1) = My.Resources.Test_Side1 & "=" & Undou_Ave(1) & vbCrLf & " " & My.Resources.Test_Side2 & "=" & Undou_Ave(2)
            End Select
            ResultView.Items(i).SubItems.Add(Undo_Side_Num(1))

            MMT_Score(1) = CheckField_MMT(RsData![MMT_01].Value)
            MMT_Score(2) = CheckField_MMT(RsData![MMT_02].Value)
            MMT_Score(3) = CheckField_MMT(RsData![MMT_03].Value)
            MMT_Score(4) = CheckField_MMT(RsData![MMT_04].Value)
            ' MMT_Ave(1) is score 1 over 5; MMT_Ave(2) is the sum of scores 2 to 4 over 15.
            MMT_Ave(1) = Format((MMT_Score(1) / 5), "0.#0")
            MMT_Ave(2) = Format((MMT_Score(2) + MMT_Score(3) + MMT_Score(4)) / (3 * 5), "0.#0")

            Jamar_Score(1) = Check_Jamar(RsData![JMR_01].Value)
            Jamar_Score(2) = Check_Jamar(RsData![JMR_02].Value)
            Jamar_Score(3) = Check_Jamar(RsData![JMR_03].Value)
            Jamar_Score(4) = Check_Jamar(RsData![JMR_04].Value)
            Jamar_Score(5) = Check_Jamar(RsData![JMR_05].Value)
            Jamar_Score(6) = Check_Jamar(RsData![JMR_06].Value)

            ' Grip totals per side are the sum of three Jamar readings each.
            Grip_Ave_NoStr(1) = Jamar_Score(1) + Jamar_Score(2) + Jamar_Score(3)
            Grip_Ave_NoStr(2) = Jamar_Score(4) + Jamar_Score(5) + Jamar_Score(6)

            ' 右と左とが０の場合には、表示をしない
            If (Grip_Ave_NoStr(1) = 0) And (Grip_Ave_NoStr(2) = 0) Then
                Grip_Ave_NoStr(1) = 0
            Else
                ' 優位手によって、表示の２行目の計算を変える
                Select Case CInt(RsData![Test_hand].Value)
                    Case HAND.ENUM_KIKIUDE '右手
                        Grip_Ave_NoStr(1) = Format(Grip_Ave_NoStr(1) / Grip_Ave_NoStr(2), "0.#0")
                    Case HAND.ENUM_HIDARITE '左手
                        Grip_Ave_NoStr(1) = Format(Grip_Ave_NoStr(2) / Grip_Ave_NoStr(1), "0.#0")
                End Select
            End If

            '計算された  Data・・・Jamar の最終計算
            Grip_Ave(1) = Format((MMT_Ave(1) + Grip_Ave_NoStr(1)) / 2, "0.#0")
            ' Both sides average their own MMT value with the same ratio Grip_Ave_NoStr(1).
            Grip_Ave(2) = Format((MMT_Ave(2) + Grip_Ave_NoStr(1)) / 2, "0.#0")

            Select Case CInt(RsData![Test_Side].Value)
                Case ExamData.Test_Sub.ENUM_R
                    Grip_Str(1) = My.Resources.Test_Side1 & "=" & Grip_Ave(1)
                Case ExamData.Test_Sub.ENUM_L
                    Grip_Str(1) = My.Resources.Test_Side2 & "=" & Grip_Ave(2)
                Case ExamData.Test_Sub.ENUM_B
                    Grip_Str(1) = My.Resources.Test_Side1 & "=" & Grip_Ave(1) & vbCrLf & " " & My.Resources.Test_Side2 & "=" & Grip_Ave(2)
            End Select
            ResultView.Items(i).SubItems.Add(Grip_Str(1))

            ' Each pain field is looked up in ITAMI_Score through CheckField_ITAMI and divided by
            ' 3.
            Itami_Ave(1) = Format((ITAMI_Score(CheckField_ITAMI(RsData![itami_01].Value)) / 3), "0.#0")
            Itami_Ave(2) = Format((ITAMI_Score(CheckField_ITAMI(RsData![itami_02].Value)) / 3), "0.#0")

            ' Itami_Ave(1) is replaced by the mean of the two values, and Itami_Str then averages
            ' that mean with Itami_Ave(2): 0.60 and 0.40 give Itami_Ave(1) = 0.50 and Itami_Str =
            ' 0.45. The totals use Itami_Ave(1).
            Itami_Ave(1) = Format(((Itami_Ave(1) + Itami_Ave(2)) / 2), "0.0#")
            Itami_Str = Format(((Itami_Ave(1) + Itami_Ave(2)) / 2), "0.#0")

            ResultView.Items(i).SubItems.Add(Itami_Str)

            ' The total per side is Undou_Ave plus Grip_Ave for that side plus Itami_Ave(1).
            Total_Ave(1) = Format((Undou_Ave(1) + Grip_Ave(1) + Itami_Ave(1)), "0.#0")
            Total_Ave(2) = Format((Undou_Ave(2) + Grip_Ave(2) + Itami_Ave(1)), "0.#0")
            Select Case CInt(RsData![Test_Side].Value)
                Case ExamData.Test_Sub.ENUM_R
                    Total_Str(1) = My.Resources.Test_Side1 & "=" & Total_Ave(1)
                Case ExamData.Test_Sub.ENUM_L
                    Total_Str(1) = My.Resources.Test_Side2 & "=" & Total_Ave(2)
                Case ExamData.Test_Sub.ENUM_B
                    Total_Str(1) = My.Resources.Test_Side1 & "=" & Total_Ave(1) & vbCrLf & " " & My.Resources.Test_Side2 & "=" & Total_Ave(2)
            End Select

            ResultView.Items(i).SubItems.Add(Total_Str(1))

            ' Unlike UpdateResult, the video path is taken without CheckNULL.
            wkAviFName = RsData![AVIFileName].Value
            ResultView.Items(i).SubItems.Add(wkAviFName)

            If IsDBNull(RsData![AVISaveTime].Value) Then
                wkSaveTime = 0
            Else
                wkSaveTime = RsData![AVISaveTime].Value
            End If
            ResultView.Items(i).SubItems.Add(CStr(wkSaveTime))
            ' The video fields are overwritten on each row, so after the loop CurrentData holds
            ' those of the last test until a row selection replaces them.
            CurrentData.AVIFileName = wkAviFName
            CurrentData.mSampTime = wkSaveTime

            ' データの取得
            RsData.MoveNext()
            ' 結果値
            Score_On_Gragh(DataCount - 2).Week = CInt(wkMonth)
            Score_On_Gragh(DataCount - 1).Week = CInt(wkMonth)
            Score_On_Gragh(DataCount - 2).Test_Hand = wkTestHand
            Score_On_Gragh(DataCount - 1).Test_Hand = wkTestHand
            Score_On_Gragh(DataCount - 2).Test_Side = My.Resources.Test_Side1_Full
            Score_On_Gragh(DataCount - 1).Test_Side = My.Resources.Test_Side2_Full
            ' Graph scores use the same per-side totals as the list, with -1 in the slot of a side
            ' not tested; wkHand_Left_Right is the Test_Side text compared against the enum
            ' values.
            Select Case wkHand_Left_Right
                Case ExamData.Test_Sub.ENUM_R
                    Score_On_Gragh(DataCount - 2).Score = Format(Undou_Ave(1) + Grip_Ave(1) + Itami_Ave(1), "0.#0")
                    Score_On_Gragh(DataCount - 1).Score = -1
                Case ExamData.Test_Sub.ENUM_L
                    Score_On_Gragh(DataCount - 2).Score = -1
                    Score_On_Gragh(DataCount - 1).Score = Format(Undou_Ave(2) + Grip_Ave(2) + Itami_Ave(1), "0.#0")
                Case ExamData.Test_Sub.ENUM_B
                    Score_On_Gragh(DataCount - 2).Score = Format(Undou_Ave(1) + Grip_Ave(1) + Itami_Ave(1), "0.#0")
                    Score_On_Gragh(DataCount - 1).Score = Format(Undou_Ave(2) + Grip_Ave(2) + Itami_Ave(1), "0.#0")
            End Select

            i = i + 1
        End While
        RsData.Close()
        ' データを新規入力し直して更新した時に
        ' データIDをアップデートするのに使う変数　
        If New_OR_Edit And Updated Then
            Current_Num_Data = i - 1
        End If
        If ResultView.Items.Count <> 0 Then
            ResultView.HideSelection = False
            ResultView.Items(Current_Num_Data).Selected = True
            ResultView.Select()
            TextBox1.Text = CurrentData.TestID
        Else
            CurrentData.TestID = EMPTYSTR
            TextBox1.Text = CurrentData.TestID
        End If
    End Sub
    '
    ' description : データを編集している場合
    '
    Private Sub ResultView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResultView.DoubleClick

        ' Plays the video of the selected test; CurrentData.AVIFileName comes from
        ' ResultView_SelectedIndexChanged, and an empty path shows a message instead.
        If CurrentData.AVIFileName <> "" Then
            Form_Camera.StartPosition = FormStartPosition.Manual

            ' Centres the camera form over Form_MDI with integer division: a parent 1000 wide at
            ' left 100 and a form 600 wide give left 100 + 200 = 300. StartPosition must be Manual
            ' for these coordinates to be used.
            Form_Camera.Left = Form_MDI.Left + ((Form_MDI.Width - Form_Camera.Width) \ 2)
            Form_Camera.Top = Form_MDI.Top + ((Form_MDI.Height - Form_Camera.Height) \ 2)
            Form_Camera.mMode = 1
            Form_Camera.TestAVIFileName = CurrentData.AVIFileName
            Form_Camera.SaveTime = CurrentData.mSampTime

            ' ShowDialog blocks until the camera form closes; mode, file name and save time are
            ' set before it opens.
            Form_Camera.ShowDialog()
        Else
            MsgBox(My.Resources.Main_Message4, MsgBoxStyle.Information)
        End If
    End Sub

    '
    ' description : データを選択した時の処理
    '
    Private Sub ResultView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResultView.SelectedIndexChanged
        Dim Item As System.Windows.Forms.ListViewItem
        ' The selected row's hidden cells give the TestID and video details used by re-entry,
        ' delete and playback.
        For Each Item In Me.ResultView.SelectedItems
            ' データのテストＩＤを変数に保管
            CurrentData.TestID = Item.SubItems(0).Text
            TextBox1.Text = CurrentData.TestID
            Current_Num_Data = Item.Index           ' データIDの保存
            ' Index 8 is the AVIFileName column added in UpdateResult, 9 its save time. Index 0 is
            ' Test_ID.
            CurrentData.AVIFileName = Item.SubItems(8).Text
            ' The save time was written with CStr of a Double in UpdateResult, so CDbl reads it
            ' back in the same culture.
            CurrentData.mSampTime = CDbl(Item.SubItems(9).Text)
        Next
    End Sub

    '
    ' description : データを削除する場合
    '
    Private Sub Button_DataDell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DataDell.Click
        Dim Fname As String
        'データが無かったらエラー
        If ResultView.Items.Count = 0 Then
            MsgBox(My.Resources.Main_Message9, MsgBoxStyle.Critical)
            Exit Sub
        End If

        'データが選択されていない場合の文字列をエラーさせる。
        If ResultView.SelectedItems.Count = 0 Then
            MsgBox(My.Resources.Main_Message10, MsgBoxStyle.Critical)
            Exit Sub
        End If

        'データが選択されていない場合には、削除できない
        If (CurrentData.TestID <> EMPTYSTR) Then

            Dim ret As MsgBoxResult

            ret = MsgBox(My.Resources.Main_Message2, MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            If ret = MsgBoxResult.Yes Then
                ' We need to delete the records like this because the function DELETE doesn't work right now.
                RsData.Open("[data] where [GlobalID]='" + Replace(CurrentPatient.GlobalID, "'", "''") + "' and [Test_ID]='" + Replace(CurrentData.TestID, "'", "''") + "'", DB_Torveno, _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
                ' The recordset matches the patient's GlobalID and the selected Test_ID, with
                ' quotes doubled; the video of its first record is deleted if the path is set and
                ' the file exists, then the record itself.
                If RsData.Fields("AVIFileName").Value.ToString() <> "" Then
                    ' This means the AVI file exists. Delete AVI file here
                    Fname = RsData.Fields("AVIFileName").Value
                    If (Dir(Fname) <> "") Then
                        System.IO.File.Delete(Fname)
                    End If
                End If

                ' Delete data record
                RsData.Delete()
                RsData.Close()

                ' Resets to the first row and clears Updated so UpdateResult does not jump to the
                ' last row as it does after a new entry.
                Current_Num_Data = 0
                Updated = False
                UpdateResult()
            End If
        Else
            MsgBox(My.Resources.Main_Message3, MsgBoxStyle.Critical)
        End If
    End Sub

    '
    ' description : ラジオボタンが選択された時の処理
    '
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' List mode hides the graph and enables delete and re-entry only when a patient and a
        ' result row are both selected.
        If RadioButton1.Checked Then
            ' データ一覧の表示を消す
            PictureBox_G1.Visible = False

            ' ボタンを操作できないようにする
            ' 少なくとも１件選択されている場合かつ一件のデータが選択されている場合
            If PatientView.SelectedItems.Count = 0 Then
                Me.Button_DataDell.Enabled = False
                Me.Button_DataDell.Enabled = False
                Me.Button_DataReNew.Enabled = False
            Else
                ' データ一覧で選択されてない場合には　削除と再入力はできない
                Me.Button_DataDell.Enabled = True
                If ResultView.SelectedItems.Count = 0 Then
                    Me.Button_DataDell.Enabled = False
                    Me.Button_DataReNew.Enabled = False
                Else
                    Me.Button_DataDell.Enabled = True
                    Me.Button_DataReNew.Enabled = True
                End If
            End If
        End If
    End Sub

    '
    ' description : ラジオボタンが選択された時の処理
    '
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        If RadioButton2.Checked Then
            ' データ一覧の表示を消す
            PictureBox_G1.Visible = True
            ' Delete and re-entry stay off until list mode is chosen again, where
            ' RadioButton1_CheckedChanged enables them.
            Button_DataDell.Enabled = False
            Button_DataReNew.Enabled = False
            Call SetGraph()
        End If
    End Sub

    '
    ' description : グラフを生成する
    '
    Private Sub SetGraph()
        ' A new bitmap is made on each call at the current size of the box. g draws on this bitmap
        ' until the next call, which releases both.
        If g IsNot Nothing Then g.Dispose()
        If Me.PictureBox_G1.Image IsNot Nothing Then Me.PictureBox_G1.Image.Dispose()
        ' The bitmap matches the box's current size, so a resized box is picked up on the next
        ' call.
        Me.PictureBox_G1.Image = New Bitmap(PictureBox_G1.Width, PictureBox_G1.Height)
        g = Graphics.FromImage(Me.PictureBox_G1.Image)

        ' 背景色
        g.Clear(Color.White)

        Dim graphWidth As Integer
        ' Marker size in pixels, used for the legend and the data points.
        Dim pen_size As Integer = 10

        'グラフの大きさ調整
        graphWidth = PictureBox_G1.Width * 0.9
        Dim graphHeight As Integer = PictureBox_G1.Height * 0.9

        'グラフの作成
        Dim axisWidth As Integer = graphWidth * 0.9
        Dim weekWidth As Integer
        Dim axisHeight As Integer = graphHeight * 0.9

        '直線と文字の先端・末端のずれ
        weekWidth = axisWidth / 63
        ' Layout example: a box 700 by 400 gives graphWidth 630 and graphHeight 360, axisWidth 567
        ' and axisHeight 324, weekWidth 567 / 63 = 9 pixels per week and scoreHeight 324 / 3 = 108
        ' pixels per score unit, so the axes span 63 weeks and scores 0 to 3. The integer
        ' assignments round each product.
        Dim scoreHeight As Integer = axisHeight / 3

        'グラフの軸を書き込む依頼
        g.TranslateTransform(PictureBox_G1.Width * 0.1, PictureBox_G1.Height * 0.9)

        ' The origin now sits 10% from the left and 10% from the bottom of the box. Text is drawn
        ' before the y axis is flipped so it reads upright: until then positive y points down and
        ' heights above the axis are negative.
        Dim big_size As New System.Drawing.Font("HGPｺﾞｼｯｸM", 10)
        Dim size(10) As SizeF
        Dim size2(10) As SizeF

        ' X軸目盛
        For i As Integer = 0 To 6
            ' Seven points of Torveno_norm are read, 0 to 6; their week texts are measured to
            ' centre the tick labels, label k using size(k).
            size(i) = g.MeasureString(Torveno_norm(i).Week, big_size)
        Next

        ' X軸項目名称
        size(7) = g.MeasureString(My.Resources.Graph_Str1, big_size)
        size(8) = g.MeasureString(My.Resources.Graph_Str2, big_size)

        'X軸目盛の時間をひとつづつ書き込み
        g.DrawString("3", big_size, Brushes.Black, 3 * weekWidth - size(0).Width / 2, size(0).Height / 2)
        ' Each week label is centred on its tick at weeks 3, 6, 12, 24, 36, 48 and 60, starting
        ' half a text height below the x axis.
        g.DrawString("6", big_size, Brushes.Black, 6 * weekWidth - size(1).Width / 2, size(0).Height / 2)
        g.DrawString("12", big_size, Brushes.Black, 12 * weekWidth - size(2).Width / 2, size(0).Height / 2)
        g.DrawString("24", big_size, Brushes.Black, 24 * weekWidth - size(3).Width / 2, size(0).Height / 2)
        g.DrawString("36", big_size, Brushes.Black, 36 * weekWidth - size(4).Width / 2, size(0).Height / 2)
        g.DrawString("48", big_size, Brushes.Black, 48 * weekWidth - size(5).Width / 2, size(0).Height / 2)
        g.DrawString("60", big_size, Brushes.Black, 60 * weekWidth - size(6).Width / 2, size(0).Height / 2)

        If Torveno_INI.INI_Language = 0 Then
            ' The x axis title sits at week 67, past the end of the axis; outside language 0 it is
            ' dropped a full text height instead of half.
            g.DrawString(My.Resources.Graph_Str3, big_size, Brushes.Black, 67 * weekWidth - size(7).Width / 2, size(7).Height / 2)
        Else
            g.DrawString(My.Resources.Graph_Str3, big_size, Brushes.Black, 67 * weekWidth - size(7).Width / 2, size(7).Height)
        End If

        ' Y軸目盛
        size2(0) = g.MeasureString("0.5", big_size)
        size2(1) = g.MeasureString("1.0", big_size)
        size2(2) = g.MeasureString("1.5", big_size)
        size2(3) = g.MeasureString("2.0", big_size)
        size2(4) = g.MeasureString("2.5", big_size)
        size2(5) = g.MeasureString("3.0", big_size)
        size2(6) = g.MeasureString(My.Resources.Graph_Str4, big_size)

        'Y軸目盛の数字を書き込み
        g.DrawString("0.5", big_size, Brushes.Black, -size2(0).Width * 1.5, -0.5 * scoreHeight - size2(0).Height / 2)
        ' Score labels sit left of the y axis in steps of 0.5 up to 3.0, each centred on its grid
        ' line; -1.0 * scoreHeight is one score unit above the origin before the flip.
        g.DrawString("1.0", big_size, Brushes.Black, -size2(1).Width * 1.5, -1.0 * scoreHeight - size2(1).Height / 2)
        g.DrawString("1.5", big_size, Brushes.Black, -size2(2).Width * 1.5, -1.5 * scoreHeight - size2(2).Height / 2)
        g.DrawString("2.0", big_size, Brushes.Black, -size2(3).Width * 1.5, -2.0 * scoreHeight - size2(3).Height / 2)
        g.DrawString("2.5", big_size, Brushes.Black, -size2(4).Width * 1.5, -2.5 * scoreHeight - size2(4).Height / 2)
        g.DrawString("3.0", big_size, Brushes.Black, -size2(5).Width * 1.5, -3.0 * scoreHeight - size2(5).Height / 2)
        'Y軸の回転後の座標を調べる
        g.DrawString(My.Resources.Graph_Str4, big_size, Brushes.Black, -size2(6).Width * 0.7, -3.25 * scoreHeight - size2(6).Height / 2 + 2)

        Dim small_size As New System.Drawing.Font("HGPｺﾞｼｯｸM", 10)
        '手術側とグラフ虚実の説明を書き込み
        g.FillEllipse(Brushes.Red, 10 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        ' The legend above the plot uses the same marker codes as the data: red for Hand0 and blue
        ' for Hand1, circle for Side0 and square for Side1, placed at weeks 10, 22, 34 and 46 with
        ' their texts two weeks further right.
        g.DrawEllipse(Pens.Black, 10 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        g.DrawString(My.Resources.Graph_Str5, small_size, Brushes.Red, 12 * weekWidth, CInt(-3.25 * scoreHeight - ((size2(6).Height) / 2)) + 2)

        g.FillRectangle(Brushes.Red, 22 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        g.DrawRectangle(Pens.Black, 22 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        g.DrawString(My.Resources.Graph_Str6, small_size, Brushes.Red, 24 * weekWidth, CInt(-3.25 * scoreHeight - ((size2(6).Height) / 2)) + 2)

        g.FillEllipse(Brushes.Blue, 34 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        g.DrawEllipse(Pens.Black, 34 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        g.DrawString(My.Resources.Graph_Str7, small_size, Brushes.Blue, 36 * weekWidth, CInt(-3.25 * scoreHeight - ((size2(6).Height) / 2)) + 2)

        g.FillRectangle(Brushes.Blue, 46 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        g.DrawRectangle(Pens.Black, 46 * weekWidth, CSng(-3.25 * scoreHeight - ((size2(6).Height) / 2) + 2), pen_size, pen_size)
        g.DrawString(My.Resources.Graph_Str8, small_size, Brushes.Blue, 48 * weekWidth, CInt(-3.25 * scoreHeight - ((size2(6).Height) / 2)) + 2)

        'Y軸をひっくり返す
        g.ScaleTransform(1, -1)

        'Y軸とX軸を書き込む
        g.DrawLine(Pens.Black, 0, 0, 0, CSng(graphHeight * 0.9))
        ' After ScaleTransform(1, -1) positive y points up, so a score times scoreHeight is its
        ' height above the x axis; the axes run 90% of the graph size.
        g.DrawLine(Pens.Black, 0, 0, CSng(graphWidth * 0.9), 0)

        'Y軸とX軸の2本の線と、それぞれの端にもう一つの軸を書き込む
        g.DrawLine(Pens.Gray, CSng(graphWidth * 0.9), 0, CSng(graphWidth * 0.9), CSng(graphHeight * 0.9))
        ' Grey lines close the frame on the right and at the top.
        g.DrawLine(Pens.Gray, 0, CSng(graphHeight * 0.9), CSng(graphWidth * 0.9), CSng(graphHeight * 0.9))

        'グラフの中に0.5ずつの中間線を書き込む
        g.DrawLine(Pens.LightGray, 0, CSng(0.5 * scoreHeight), CSng(graphWidth * 0.9), CSng(0.5 * scoreHeight))
        g.DrawLine(Pens.LightGray, 0, CSng(1.0 * scoreHeight), CSng(graphWidth * 0.9), CSng(1.0 * scoreHeight))
        g.DrawLine(Pens.LightGray, 0, CSng(1.5 * scoreHeight), CSng(graphWidth * 0.9), CSng(1.5 * scoreHeight))
        g.DrawLine(Pens.LightGray, 0, CSng(2.0 * scoreHeight), CSng(graphWidth * 0.9), CSng(2.0 * scoreHeight))
        g.DrawLine(Pens.LightGray, 0, CSng(2.5 * scoreHeight), CSng(graphWidth * 0.9), CSng(2.5 * scoreHeight))
        'グラフの中に健常人範囲をようの4角を色付きで書き込む
        For i As Integer = 0 To 5
            ' Torveno_norm gives MIN and MAX scores at seven weeks; each pass fills the
            ' quadrilateral between point i and point i + 1, from MIN up to MAX, as the shaded
            ' band, and outlines its top and bottom edges in grey.
            Dim min_min As Point = New Point(Torveno_norm(i).Week * weekWidth, Torveno_norm(i).MIN * scoreHeight)
            Dim min_max As Point = New Point(Torveno_norm(i + 1).Week * weekWidth, Torveno_norm(i + 1).MIN * scoreHeight)
            Dim max_max As Point = New Point(Torveno_norm(i + 1).Week * weekWidth, Torveno_norm(i + 1).MAX * scoreHeight)
            Dim max_min As Point = New Point(Torveno_norm(i).Week * weekWidth, Torveno_norm(i).MAX * scoreHeight)
            Dim smallpoly() As Point = {min_min, min_max, max_max, max_min}

            '閉じた多角形を線分色付き
            g.DrawPolygon(Pens.LightGray, smallpoly)
            g.FillPolygon(Brushes.LightGray, smallpoly)
            g.DrawLine(Pens.Gray, Torveno_norm(i).Week * weekWidth, CSng(Torveno_norm(i).MAX * scoreHeight), Torveno_norm(i + 1).Week * weekWidth, CSng(Torveno_norm(i + 1).MAX * scoreHeight))
            g.DrawLine(Pens.Gray, Torveno_norm(i).Week * weekWidth, CSng(Torveno_norm(i).MIN * scoreHeight), Torveno_norm(i + 1).Week * weekWidth, CSng(Torveno_norm(i + 1).MIN * scoreHeight))
        Next

        'X軸の目盛代わりの細い線を書き込む
        For i As Integer = 0 To 6
            ' A grey tick for each norm week, from the axis up to that week's MAX.
            g.DrawLine(Pens.Gray, Torveno_norm(i).Week * weekWidth, 0, Torveno_norm(i).Week * weekWidth, CSng(Torveno_norm(i).MAX * scoreHeight))
        Next

        '結果値のプロットとその接続を書き込む。
        Dim Score_On_RightHand_Right_Side As Integer = 0
        ' One counter and last point per hand-and-side combination; a line to the previous point
        ' is drawn once the counter is above zero, so each combination becomes its own polyline in
        ' the week order left by Sort_Score_On_Gragh.
        Dim Score_On_RightHand_Left_Side As Integer = 0
        Dim Score_On_LeftHand_Right_Side As Integer = 0
        Dim Score_On_LeftHand_Left_Side As Integer = 0
        Dim LastScore_On_RightHand_Right_Side As New Point
        Dim LastScore_On_RightHand_Left_Side As New Point
        Dim LastScore_On_LeftHand_Right_Side As New Point
        Dim LastScore_On_LeftHand_Left_Side As New Point

        ' Slots with Score -1 (side not tested) or Week -1 are skipped without resetting the last
        ' point, so the line joins across them. With weekWidth 9 and scoreHeight 108, week 12 and
        ' score 1.5 put the marker centre at (108, 162), its box starting 5 pixels lower and to
        ' the left.
        For i As Integer = 0 To (DataCount - 1)

            ' Hand and side are compared as text with resource strings; a slot matching none of
            ' them is not drawn.
            Select Case Score_On_Gragh(i).Test_Hand
                Case My.Resources.Hand0
                    Select Case Score_On_Gragh(i).Test_Side
                        Case My.Resources.Side0
                            If Score_On_Gragh(i).Score <> -1 Then
                                If Score_On_Gragh(i).Week <> -1 Then
                                    g.FillEllipse(Brushes.Red, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)
                                    g.DrawEllipse(Pens.Black, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)

                                    If Score_On_RightHand_Right_Side Then
                                        g.DrawLine(Pens.Red, Score_On_Gragh(i).Week * weekWidth, CSng(Score_On_Gragh(i).Score * scoreHeight), LastScore_On_RightHand_Right_Side.X, LastScore_On_RightHand_Right_Side.Y)
                                    End If
                                    Score_On_RightHand_Right_Side += 1
                                    LastScore_On_RightHand_Right_Side.X = Score_On_Gragh(i).Week * weekWidth
                                    LastScore_On_RightHand_Right_Side.Y = Score_On_Gragh(i).Score * scoreHeight
                                End If
                            End If
                        Case My.Resources.Side1
                            If Score_On_Gragh(i).Score <> -1 Then
                                If Score_On_Gragh(i).Week <> -1 Then
                                    g.FillRectangle(Brushes.Red, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)
                                    g.DrawRectangle(Pens.Black, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)
                                    If Score_On_RightHand_Left_Side Then
                                        g.DrawLine(Pens.Red, Score_On_Gragh(i).Week * weekWidth, CSng(Score_On_Gragh(i).Score * scoreHeight), LastScore_On_RightHand_Left_Side.X, LastScore_On_RightHand_Left_Side.Y)
                                    End If
                                    Score_On_RightHand_Left_Side += 1
                                    LastScore_On_RightHand_Left_Side.X = Score_On_Gragh(i).Week * weekWidth
                                    LastScore_On_RightHand_Left_Side.Y = Score_On_Gragh(i).Score * scoreHeight
                                End If
                            End If
                    End Select
                Case My.Resources.Hand1
                    Select Case Score_On_Gragh(i).Test_Side
                        Case My.Resources.Side0
                            If Score_On_Gragh(i).Score <> -1 Then
                                If Score_On_Gragh(i).Week <> -1 Then
                                    g.FillEllipse(Brushes.Blue, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)
                                    g.DrawEllipse(Pens.Black, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)
                                    If Score_On_LeftHand_Right_Side Then
                                        g.DrawLine(Pens.Blue, Score_On_Gragh(i).Week * weekWidth, CSng(Score_On_Gragh(i).Score * scoreHeight), LastScore_On_LeftHand_Right_Side.X, LastScore_On_LeftHand_Right_Side.Y)
                                    End If
                                    Score_On_LeftHand_Right_Side += 1
                                    LastScore_On_LeftHand_Right_Side.X = Score_On_Gragh(i).Week * weekWidth
                                    LastScore_On_LeftHand_Right_Side.Y = Score_On_Gragh(i).Score * scoreHeight
                                End If
                            End If
                        Case My.Resources.Side1
                            If Score_On_Gragh(i).Score <> -1 Then
                                If Score_On_Gragh(i).Week <> -1 Then
                                    g.FillRectangle(Brushes.Blue, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)
                                    g.DrawRectangle(Pens.Black, CSng(Score_On_Gragh(i).Week * weekWidth - pen_size / 2), CSng(Score_On_Gragh(i).Score * scoreHeight - pen_size / 2), pen_size, pen_size)
                                    If Score_On_LeftHand_Left_Side Then
                                        g.DrawLine(Pens.Blue, Score_On_Gragh(i).Week * weekWidth, CSng(Score_On_Gragh(i).Score * scoreHeight), LastScore_On_LeftHand_Left_Side.X, LastScore_On_LeftHand_Left_Side.Y)
                                    End If
                                    Score_On_LeftHand_Left_Side += 1
                                    LastScore_On_LeftHand_Left_Side.X = Score_On_Gragh(i).Week * weekWidth
                                    LastScore_On_LeftHand_Left_Side.Y = Score_On_Gragh(i).Score * scoreHeight
                                End If
                            End If
                    End Select
            End Select
        Next
        ' Fonts are disposed here; g and the bitmap stay in use until the next call.
        big_size.Dispose()
        small_size.Dispose()
    End Sub

    '
    ' description : 設定ボタンを押された時の処理
    '
    Private Sub Btn_Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Config.Click
        Dim fconf As New Form_Config

        fconf.MdiParent = Form_MDI
        fconf.Show()
    End Sub

    '
    ' description : Excel出力ボタンを押された時の処理
    '
    Private Sub Button_Extport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Extport.Click
        Dim FileName As String
        FileName = ""

        ' On cancel FileName stays empty and nothing is written.
        With SaveFileDialog1
            .InitialDirectory = My.Application.Info.DirectoryPath
            .Filter = "CSV ファイル (*.CSV)|*.csv|全てのファイル (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                FileName = SaveFileDialog1.FileName
            End If
        End With

        'エクセルファイルを保存
        If (FileName <> "") Then
            ExportAllData(FileName)
        End If
    End Sub

    '
    ' description : 全てのデータを取り出す
    '               CSVデータをEXCELで結果を見える用にする
    '
    Private Sub ExportAllData(ByVal aFileName As String)
        ' The header columns follow the order ExportPatient writes: nine patient fields, seven
        ' result fields and eight detail fields from GetTest_Str 1 to 8.
        Dim strTitle As String
        '被験者部分
        strTitle = My.Resources.PatientListItem2 & "," & My.Resources.PatientListItem2_full & "," & My.Resources.PatientListItem4 & "," & My.Resources.PatientListItem5 & "," & My.Resources.PatientListItem6 & "," & My.Resources.PatientListItem7 & "," & My.Resources.PatientListItem8 & "," & My.Resources.PatientListItem9 & "," & My.Resources.PatientListItem10
        '結果のデータのタイトル部分
        strTitle = strTitle & "," & My.Resources.ResultListItem2 & "," & My.Resources.ResultListItem3 & "," & My.Resources.ResultListItem4 & "," & My.Resources.ResultListItem5 & "," & My.Resources.ResultListItem6 & "," & My.Resources.ResultListItem7 & "," & My.Resources.ResultListItem8
        '細かいスコア(メーデータ)部分のタイトル部分
        strTitle = strTitle & "," & My.Resources.Test_Row1_2 & "," & My.Resources.Test_Row2 & "," & My.Resources.Test_Row3 & "," & My.Resources.Test_Row4 & "," & My.Resources.Test_Row5 & "," & My.Resources.Test_Row6 & "," & My.Resources.Test_Row7_Text1 & "," & My.Resources.Test_Row7_Text2

        Dim TextFile As System.IO.StreamWriter
        ' Overwrites the file (append False) in Shift-JIS encoding.
        TextFile = New System.IO.StreamWriter(aFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Try
            '列名を書き込み
            TextFile.WriteLine(strTitle)
            '被験者のデータを書き込み
            ExportPatient(TextFile)
            TextFile.Close()
        Catch ex As Exception
            ' The writer is closed on both paths, so the file is released even when reading the
            ' database throws. The recordsets left open are closed and the failure is shown.
            TextFile.Close()
            ReleaseRecordset(RsData)
            ReleaseRecordset(RsPatient)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ExportPatient(ByVal TextFile As System.IO.StreamWriter)
        Dim i As Integer
        Dim strPatInfo As String
        Dim strTest As String
        i = 0
        ' Walks all patients and, for each, opens that patient's tests and writes one CSV line per
        ' test, so a patient with no tests writes no line. RsData is opened while RsPatient is
        ' still open.
        RsPatient.Open("[Patient]", DB_Torveno, _
                    ADODB.CursorTypeEnum.adOpenDynamic, _
                    ADODB.LockTypeEnum.adLockOptimistic)
        While (RsPatient.EOF = False)
            ' Only free-text fields go through CsvField; codes, dates and OutTestData strings are
            ' written as they are.
            strPatInfo = CsvField(CheckNULL(RsPatient![PatientID].Value))
            strPatInfo = strPatInfo & "," & CsvField(CheckNULL(RsPatient![PatientName].Value))

            Dim strTmp As String
            ' 被験者の性別を文字列に変換してリストに表示
            strTmp = CheckNULL(RsPatient![Gender].Value)
            If CInt(strTmp) = -1 Then
                strPatInfo = strPatInfo & "," & EMPTYSTR
            Else
                strPatInfo = strPatInfo & "," & Gender_Str(RsPatient![Gender].Value)
            End If

            ' 被験者の優位手を文字列に変換してリストに表示
            strTmp = CheckNULL(RsPatient![Dominant].Value)
            If CInt(strTmp) = -1 Then
                strPatInfo = strPatInfo & "," & EMPTYSTR
            Else
                strPatInfo = strPatInfo & "," & Hand_STR(CheckNULL(RsPatient![Dominant].Value))
            End If

            ' 被験者の患手を文字列に変換してリストに表示
            strTmp = CheckNULL(RsPatient![Involved].Value)
            If CInt(strTmp) = -1 Then
                strPatInfo = strPatInfo & "," & EMPTYSTR
            Else
                strPatInfo = strPatInfo & "," & Hand_STR(CheckNULL(RsPatient![Involved].Value))
            End If

            strPatInfo = strPatInfo & "," & CsvField(CheckNULL(RsPatient![Disease].Value))
            strPatInfo = strPatInfo & "," & CsvField(CheckNULL(RsPatient![Diagnosis].Value))

            ' 被験者の手術日を付加
            If (CDate(RsPatient![Operation_Date].Value) <> EmptyDate) Then
                strPatInfo = strPatInfo & "," & CheckNULL(RsPatient![Operation_Date].Value)
            Else
                strPatInfo = strPatInfo & "," & EMPTYSTR
            End If

            ' 被験者のMEMOを付加
            strPatInfo = strPatInfo & "," & CsvField(CheckNULL(RsPatient![MEMO].Value))

            'テストデータの処理
            RsData.Open("[data] where [GlobalID]='" & Replace(CStr(RsPatient![GlobalID].Value), "'", "''") & "'", DB_Torveno, _
                        ADODB.CursorTypeEnum.adOpenDynamic, _
                        ADODB.LockTypeEnum.adLockOptimistic)
            While (RsData.EOF = False)
                ' Each line repeats the patient columns, followed by this test's date, hand text,
                ' month and results.
                strTest = strPatInfo & "," & CheckNULL(RsData![TestDate].Value)
                strTest = strTest & "," & Hand_STR(CheckNULL(RsData![Test_hand].Value))
                strTest = strTest & "," & CheckNULL(RsData![Month].Value)
                Dim outputTestData As OutTestData
                outputTestData = New OutTestData
                ' CalcTestData and GetTest_Str are called with True here, where the list and the
                ' report pass False.
                outputTestData.CalcTestData(RsData, True)
                strTest = strTest & "," & outputTestData.mUndo_Str
                strTest = strTest & "," & outputTestData.mChikaku_Str
                strTest = strTest & "," & outputTestData.mitami_Str
                strTest = strTest & "," & outputTestData.mTotal_Str
                strTest = strTest & "," & outputTestData.GetTest_Str(1, True)
                strTest = strTest & "," & outputTestData.GetTest_Str(2, True)
                strTest = strTest & "," & outputTestData.GetTest_Str(3, True)
                strTest = strTest & "," & outputTestData.GetTest_Str(4, True)
                strTest = strTest & "," & outputTestData.GetTest_Str(5, True)
                strTest = strTest & "," & outputTestData.GetTest_Str(6, True)
                strTest = strTest & "," & outputTestData.GetTest_Str(7, True)
                strTest = strTest & "," & outputTestData.GetTest_Str(8, True)
                RsData.MoveNext()
                ' 被験者の表示
                i = i + 1
                ' i grows once per test and once per patient, so Num_patient afterwards is that
                ' combined count minus one.
                TextFile.WriteLine(strTest)
            End While
            RsData.Close()
            RsPatient.MoveNext()
            ' 被験者の表示
            i = i + 1
        End While
        ' 被験者のリストを閉じる
        RsPatient.Close()
        ' 被験者の数保存
        Num_patient = i - 1
    End Sub

    ''' <summary>
    ''' A free-text field as one CSV field: text holding a comma, a quote or a line break is quoted,
    ''' with its quotes doubled.
    ''' </summary>
    Private Function CsvField(ByVal aStr As String) As String
        ' Example: a,b becomes "a,b" and 5" becomes "5"""; text without a comma, quote or line
        ' break is returned unchanged.
        If aStr.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return aStr
        Return """" & aStr.Replace("""", """""") & """"
    End Function

    '　チェックボックス　データの取り込み
    Private Sub Show_Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Show_Report.Click


        COMP_Report = True

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'ファイルの保存先の決定
        Dim F As Form_Report
        Dim PngFileName As String

        ' GetOS's result picks the folder for the graph image; if that folder does not exist, the
        ' data folder is used instead.
        Dim osKind As Integer = GetOS()
        Dim wkFolder As String


        ' osKind = 1 puts the graph image under the inetpub folder. Otherwise it goes in the data
        ' folder.
        If osKind = 1 Then
            'Web
            wkFolder = "C:\inetpub\wwwroot\"
        Else
            wkFolder = Torveno_INI.INI_DataPath & "\"
        End If

        If Dir(wkFolder, FileAttribute.Directory) = "" Then
            wkFolder = Torveno_INI.INI_DataPath & "\"
        End If

        ' When list mode is showing, the graph is drawn now so the image reflects the selected
        ' patient; in graph mode the bitmap already on screen is saved.
        If (Me.RadioButton2.Checked = False) Then
            SetGraph()
        End If

        ' リストから写真
        With Me.PictureBox_G1
            If (.Image Is Nothing = False) Then
                PngFileName = wkFolder & "Torveno_test.png"
                ' Each report replaces the previous Torveno_test.png.
                .Image.Save(PngFileName.Replace("\"c, IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
            End If
        End With

        'ユーザーの基本情報をレポートに表示
        F = New Form_Report
        With F
            ' The report header takes the texts the selection handler put in the detail boxes:
            ' subitems 2, 3 and 8 of the patient row.
            .mName = Me.TextBox_PatInfo3.Text
            .mHand = Me.TextBox_PatInfo4.Text
            .mOpe = Me.TextBox_PatInfo5.Text
        End With


        Dim Date_Data1(6) As String
        Dim Date_Data2(6) As Date
        Dim wkTestDate As String
        Dim wkTestID As String
        Dim day_no As Integer
        Dim c1 As Integer
        Dim insertAt As Integer
        Dim nKept As Integer
        Dim out_data As OutTestData
        ' nKept is how many slots of Date_Data1 and Date_Data2 hold tests, newest first, at most
        ' five.
        nKept = 0


        '検査データを開く　NULLの場合には""に変換
        '仮に見つけたDateをAとおく。既にDateから探しているデータがあり、Dateが新しいなら、それをBとする。
        RsData.Open("[data] where [GlobalID]='" & Replace(CurrentPatient.GlobalID, "'", "''") & "'", DB_Torveno, _
                       ADODB.CursorTypeEnum.adOpenDynamic, _
                       ADODB.LockTypeEnum.adLockOptimistic)

        Do Until RsData.EOF = True
            wkTestDate = CheckNULL(RsData![TestDate].Value)
            wkTestID = CheckNULL(RsData![Test_ID].Value)   'データの更新
            ' Dates are compared as Date values after CDate on the stored text.
            Dim wkDate As Date = CDate(wkTestDate)  'データの更新
            ' insertAt becomes the number of kept dates newer than this one, which is where it is
            ' inserted. For kept dates [newest, oldest], a date between them gives insertAt = 1. It is
            ' shifted in, and the oldest moves to slot 2.
            insertAt = 0
            For c1 = 0 To nKept - 1   'Bより古い物の個数を数える
                If Date_Data2(c1) > wkDate Then
                    insertAt = c1 + 1
                End If
            Next
            ' Moves slots insertAt to 5 one place right, from the end so nothing is overwritten
            ' first; slot 6 receives whatever was in slot 5.
            For c1 = 0 To 5 - insertAt   'Bより新しい物と、Aを記録する。
                Date_Data2(6 - c1) = Date_Data2(5 - c1)
                Date_Data1(6 - c1) = Date_Data1(5 - c1)
            Next

            Date_Data2(insertAt) = wkDate
            Date_Data1(insertAt) = wkTestID    'データの更新
            nKept = nKept + 1
            ' Only the five newest tests are kept. A sixth, older date lands at slot 5, but nKept
            ' stays at 5, so that slot is never read.
            If nKept > 5 Then
                nKept = 5
            End If
            RsData.MoveNext()
        Loop
        RsData.Close()

        ' For each kept test, newest first, the record is reopened by Test_ID and its values fill
        ' report row c3 + 1, as rows are numbered from 1.
        For c3 As Integer = 0 To nKept - 1
            '新しいものからc3番目の物 データの更新
            RsData.Open("[data] where [GlobalID]='" & Replace(CurrentPatient.GlobalID, "'", "''") & "' and [Test_ID]='" & Replace(Date_Data1(c3), "'", "''") & "'", DB_Torveno, _
                       ADODB.CursorTypeEnum.adOpenDynamic, _
                       ADODB.LockTypeEnum.adLockOptimistic)
            out_data = New OutTestData

            ' テストの値の数を返す、また、取得内容を阿波むる
            out_data.CalcTestData(RsData, False)

            day_no = c3 + 1

            With F
                ' Column 1 is the test date as yy/MM/dd; columns 2 to 14 come from OutTestData
                ' getters and strings, and column 15 is the hand text.
                .mData(day_no, 1) = Format(Date_Data2(c3), "yy/MM/dd")
                '月数（月：週）
                .mData(day_no, 2) = out_data.Out_Month

                '基本情報
                '検査項目１（Semmes-Weinstein Sensory Tool）
                .mData(day_no, 3) = out_data.GetSemesData() & out_data.GetTest_Str(1, False)
                '検査項目２（Two Point ）
                .mData(day_no, 4) = out_data.GetS2PDData() & out_data.GetTest_Str(2, False)
                '検査項目３（Static Two Point
                .mData(day_no, 5) = out_data.GetSTIData()
                '検査項目４（Sollerman's Kitchen）
                .mData(day_no, 6) = out_data.GetSollData() & out_data.GetTest_Str(4, False)
                '検査項目5（MMT）
                .mData(day_no, 7) = out_data.mUndo_Str
                .mData(day_no, 8) = out_data.GetMMTData()

                '検査項目５（JAMAR）
                .mData(day_no, 9) = out_data.GetJamarData() & out_data.GetTest_Str(6, False)
                '検査項目６（近い進め法）
                .mData(day_no, 10) = out_data.mChikaku_Str

                '検査項目６（痛み1 ）
                .mData(day_no, 11) = out_data.GetItamiData(1) & out_data.GetTest_Str(7, False)
                '検査項目６（痛み2 ）
                .mData(day_no, 12) = out_data.GetItamiData(2) & out_data.GetTest_Str(8, False)
                '検査項目６（痛み3 ）
                .mData(day_no, 13) = out_data.mitami_Str

                '最終結果
                .mData(day_no, 14) = out_data.mTotal_Str

                ' An Out_Hand equal to Hand0 gives the right-hand label, anything else the left.
                If (out_data.Out_Hand = My.Resources.Hand0) Then
                    .mData(day_no, 15) = My.Resources.Report_Right
                Else
                    .mData(day_no, 15) = My.Resources.Report_Left
                End If
            End With

            ' レコードが閉じていない場合には閉じるエラーを返す
            ' レコードが彼らの書き込み場所の正常な位置にいない場合には処理せず。
            RsData.MoveLast()
            ' Closed for each test so the next pass can reopen RsData.
            RsData.Close()
        Next


        'レポート表示部分
        With F
            ' Centred over Form_MDI the same way as the camera form, and shown non-modally.
            .StartPosition = FormStartPosition.Manual
            .Left = Form_MDI.Left + ((Form_MDI.Width - .Width) \ 2)
            .Top = Form_MDI.Top + ((Form_MDI.Height - .Height) \ 2)
            .Show()
        End With
    End Sub

    '
    ' description : 被験者を選択した時の処理
    '
    Private Sub PatientView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientView.Click
    End Sub

    Private Sub PatientView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles PatientView.ColumnClick

    End Sub

    Private Sub PatientView_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PatientView.MouseClick

    End Sub

    Private Sub PatientView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles PatientView.ItemSelectionChanged

    End Sub

    Private Sub Form_Main_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    ' tool tip
    Private Sub ResultView_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResultView.MouseMove

        If (Me.ToolTip1 Is Nothing = False) Then
            Dim wkList As System.Windows.Forms.ListView = CType(sender, System.Windows.Forms.ListView)
            Dim wkItem As ListViewItem = wkList.GetItemAt(e.X, e.Y)

            ' Acts only when the pointer moves onto a different row or off the rows; moving within
            ' one row does nothing, so the tooltip is not restarted on every mouse move.
            If (wkItem Is Me.lastListViewItem = False) Then
                ' Deactivating and then setting the text on the whole list again starts the
                ' tooltip afresh for the new row; over empty space it stays off.
                If (Me.ToolTip1.Active) Then
                    Me.ToolTip1.Active = False
                End If

                If (wkItem Is Nothing = False) Then
                    Me.ToolTip1.SetToolTip(wkList, My.Resources.ResultViewToolTip)
                    Me.ToolTip1.Active = True
                End If

                Me.lastListViewItem = wkItem
            End If
        End If
    End Sub
End Class
