<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PatientView = New System.Windows.Forms.ListView
        Me.Button_EditPatient = New System.Windows.Forms.Button
        Me.Button_NewPatient = New System.Windows.Forms.Button
        Me.Button_DeletePatient = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button_Extport = New System.Windows.Forms.Button
        Me.Btn_Config = New System.Windows.Forms.Button
        Me.Button_Close = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.TextBox_PatInfo2 = New System.Windows.Forms.TextBox
        Me.TextBox_PatInfo3 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox_PatInfo4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox_PatInfo5 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Patient_Pic = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ResultView = New System.Windows.Forms.ListView
        Me.Button_DataReNew = New System.Windows.Forms.Button
        Me.Button_DataNew = New System.Windows.Forms.Button
        Me.Button_DataDell = New System.Windows.Forms.Button
        Me.TextBox_PatInfo1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Show_Report = New System.Windows.Forms.Button
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.PictureBox_G1 = New System.Windows.Forms.PictureBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Patient_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_G1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'PatientView
        '
        Me.PatientView.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PatientView, "PatientView")
        Me.PatientView.HideSelection = False
        Me.PatientView.MultiSelect = False
        Me.PatientView.Name = "PatientView"
        Me.PatientView.UseCompatibleStateImageBehavior = False
        '
        'Button_EditPatient
        '
        resources.ApplyResources(Me.Button_EditPatient, "Button_EditPatient")
        Me.Button_EditPatient.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_EditPatient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_EditPatient.ForeColor = System.Drawing.Color.White
        Me.Button_EditPatient.Name = "Button_EditPatient"
        Me.Button_EditPatient.UseVisualStyleBackColor = False
        '
        'Button_NewPatient
        '
        resources.ApplyResources(Me.Button_NewPatient, "Button_NewPatient")
        Me.Button_NewPatient.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_NewPatient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_NewPatient.ForeColor = System.Drawing.Color.White
        Me.Button_NewPatient.Name = "Button_NewPatient"
        Me.Button_NewPatient.UseVisualStyleBackColor = False
        '
        'Button_DeletePatient
        '
        resources.ApplyResources(Me.Button_DeletePatient, "Button_DeletePatient")
        Me.Button_DeletePatient.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_DeletePatient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_DeletePatient.ForeColor = System.Drawing.Color.White
        Me.Button_DeletePatient.Name = "Button_DeletePatient"
        Me.Button_DeletePatient.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button_Extport)
        Me.Panel1.Controls.Add(Me.Btn_Config)
        Me.Panel1.Controls.Add(Me.Button_Close)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Button_Extport
        '
        Me.Button_Extport.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button_Extport.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button_Extport, "Button_Extport")
        Me.Button_Extport.ForeColor = System.Drawing.Color.White
        Me.Button_Extport.Name = "Button_Extport"
        Me.Button_Extport.UseVisualStyleBackColor = False
        '
        'Btn_Config
        '
        Me.Btn_Config.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Btn_Config.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Btn_Config, "Btn_Config")
        Me.Btn_Config.ForeColor = System.Drawing.Color.White
        Me.Btn_Config.Name = "Btn_Config"
        Me.Btn_Config.UseVisualStyleBackColor = False
        '
        'Button_Close
        '
        Me.Button_Close.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.Button_Close.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button_Close, "Button_Close")
        Me.Button_Close.ForeColor = System.Drawing.Color.White
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape2
        '
        resources.ApplyResources(Me.RectangleShape2, "RectangleShape2")
        Me.RectangleShape2.Name = "RectangleShape2"
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        resources.ApplyResources(Me.RectangleShape1, "RectangleShape1")
        Me.RectangleShape1.Name = "RectangleShape1"
        '
        'TextBox_PatInfo2
        '
        Me.TextBox_PatInfo2.BackColor = System.Drawing.Color.White
        Me.TextBox_PatInfo2.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox_PatInfo2, "TextBox_PatInfo2")
        Me.TextBox_PatInfo2.Name = "TextBox_PatInfo2"
        '
        'TextBox_PatInfo3
        '
        Me.TextBox_PatInfo3.BackColor = System.Drawing.Color.White
        Me.TextBox_PatInfo3.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox_PatInfo3, "TextBox_PatInfo3")
        Me.TextBox_PatInfo3.Name = "TextBox_PatInfo3"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TextBox_PatInfo4
        '
        Me.TextBox_PatInfo4.BackColor = System.Drawing.Color.White
        Me.TextBox_PatInfo4.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox_PatInfo4, "TextBox_PatInfo4")
        Me.TextBox_PatInfo4.Name = "TextBox_PatInfo4"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBox_PatInfo5
        '
        Me.TextBox_PatInfo5.BackColor = System.Drawing.Color.White
        Me.TextBox_PatInfo5.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox_PatInfo5, "TextBox_PatInfo5")
        Me.TextBox_PatInfo5.Name = "TextBox_PatInfo5"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Patient_Pic
        '
        Me.Patient_Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Patient_Pic, "Patient_Pic")
        Me.Patient_Pic.Name = "Patient_Pic"
        Me.Patient_Pic.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'ResultView
        '
        Me.ResultView.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.ResultView, "ResultView")
        Me.ResultView.HideSelection = False
        Me.ResultView.Name = "ResultView"
        Me.ResultView.UseCompatibleStateImageBehavior = False
        '
        'Button_DataReNew
        '
        Me.Button_DataReNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_DataReNew.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button_DataReNew, "Button_DataReNew")
        Me.Button_DataReNew.ForeColor = System.Drawing.Color.White
        Me.Button_DataReNew.Name = "Button_DataReNew"
        Me.Button_DataReNew.UseVisualStyleBackColor = False
        '
        'Button_DataNew
        '
        Me.Button_DataNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_DataNew.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button_DataNew, "Button_DataNew")
        Me.Button_DataNew.ForeColor = System.Drawing.Color.White
        Me.Button_DataNew.Name = "Button_DataNew"
        Me.Button_DataNew.UseVisualStyleBackColor = False
        '
        'Button_DataDell
        '
        Me.Button_DataDell.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_DataDell.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button_DataDell, "Button_DataDell")
        Me.Button_DataDell.ForeColor = System.Drawing.Color.White
        Me.Button_DataDell.Name = "Button_DataDell"
        Me.Button_DataDell.UseVisualStyleBackColor = False
        '
        'TextBox_PatInfo1
        '
        Me.TextBox_PatInfo1.BackColor = System.Drawing.Color.White
        Me.TextBox_PatInfo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBox_PatInfo1, "TextBox_PatInfo1")
        Me.TextBox_PatInfo1.Name = "TextBox_PatInfo1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'Show_Report
        '
        resources.ApplyResources(Me.Show_Report, "Show_Report")
        Me.Show_Report.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Show_Report.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show_Report.ForeColor = System.Drawing.Color.White
        Me.Show_Report.Name = "Show_Report"
        Me.Show_Report.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'PictureBox_G1
        '
        Me.PictureBox_G1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox_G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox_G1, "PictureBox_G1")
        Me.PictureBox_G1.Name = "PictureBox_G1"
        Me.PictureBox_G1.TabStop = False
        '
        'Form_Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox_G1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Show_Report)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_PatInfo1)
        Me.Controls.Add(Me.Button_DataReNew)
        Me.Controls.Add(Me.Button_DataNew)
        Me.Controls.Add(Me.Button_DataDell)
        Me.Controls.Add(Me.ResultView)
        Me.Controls.Add(Me.TextBox_PatInfo2)
        Me.Controls.Add(Me.TextBox_PatInfo3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox_PatInfo4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox_PatInfo5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Patient_Pic)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button_EditPatient)
        Me.Controls.Add(Me.Button_NewPatient)
        Me.Controls.Add(Me.Button_DeletePatient)
        Me.Controls.Add(Me.PatientView)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form_Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Patient_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_G1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PatientView As System.Windows.Forms.ListView
    Friend WithEvents Button_EditPatient As System.Windows.Forms.Button
    Friend WithEvents Button_NewPatient As System.Windows.Forms.Button
    Friend WithEvents Button_DeletePatient As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_Extport As System.Windows.Forms.Button
    Friend WithEvents Btn_Config As System.Windows.Forms.Button
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents TextBox_PatInfo2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_PatInfo3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PatInfo4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PatInfo5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Patient_Pic As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ResultView As System.Windows.Forms.ListView
    Friend WithEvents Button_DataReNew As System.Windows.Forms.Button
    Friend WithEvents Button_DataNew As System.Windows.Forms.Button
    Friend WithEvents Button_DataDell As System.Windows.Forms.Button
    Friend WithEvents TextBox_PatInfo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Show_Report As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_G1 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
