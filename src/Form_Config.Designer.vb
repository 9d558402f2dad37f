<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.Button_STEP = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox_Language = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Browse = New System.Windows.Forms.Button()
        Me.CheckBox_Camera1 = New System.Windows.Forms.CheckBox()
        Me.Label_Output1 = New System.Windows.Forms.Label()
        Me.Label_Format1 = New System.Windows.Forms.Label()
        Me.Label_Camera1 = New System.Windows.Forms.Label()
        Me.ComboBox_Camera1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Output1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Format1 = New System.Windows.Forms.ComboBox()
        Me.Label_Encoder = New System.Windows.Forms.Label()
        Me.ComboBox_Encorder = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.BorderColor = System.Drawing.Color.White
        Me.RectangleShape1.CornerRadius = 10
        Me.RectangleShape1.Location = New System.Drawing.Point(10, 12)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(958, 651)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape2.BorderColor = System.Drawing.Color.White
        Me.RectangleShape2.CornerRadius = 10
        Me.RectangleShape2.Location = New System.Drawing.Point(27, 27)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(925, 621)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape2, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(987, 711)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button_Close)
        Me.Panel1.Controls.Add(Me.Button_STEP)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 676)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 35)
        Me.Panel1.TabIndex = 34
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
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(49, 47)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 19)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "Config_Title"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_Language
        '
        Me.ComboBox_Language.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.ComboBox_Language.FormattingEnabled = True
        Me.ComboBox_Language.Items.AddRange(New Object() {"Japanese", "English"})
        Me.ComboBox_Language.Location = New System.Drawing.Point(202, 147)
        Me.ComboBox_Language.Name = "ComboBox_Language"
        Me.ComboBox_Language.Size = New System.Drawing.Size(280, 23)
        Me.ComboBox_Language.TabIndex = 73
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox2.Location = New System.Drawing.Point(202, 120)
        Me.TextBox2.MaxLength = 256
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(280, 22)
        Me.TextBox2.TabIndex = 72
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!)
        Me.TextBox1.Location = New System.Drawing.Point(202, 93)
        Me.TextBox1.MaxLength = 128
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(280, 22)
        Me.TextBox1.TabIndex = 71
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(66, 118)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 22)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "データベース名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(66, 147)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 22)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "言語"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 91)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 22)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "施設名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Browse
        '
        Me.Button_Browse.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Button_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Browse.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 10.0!)
        Me.Button_Browse.ForeColor = System.Drawing.Color.White
        Me.Button_Browse.Location = New System.Drawing.Point(498, 118)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Size = New System.Drawing.Size(127, 24)
        Me.Button_Browse.TabIndex = 74
        Me.Button_Browse.Text = "参照"
        Me.Button_Browse.UseVisualStyleBackColor = False
        '
        'CheckBox_Camera1
        '
        Me.CheckBox_Camera1.AutoSize = True
        Me.CheckBox_Camera1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox_Camera1.Location = New System.Drawing.Point(73, 197)
        Me.CheckBox_Camera1.Name = "CheckBox_Camera1"
        Me.CheckBox_Camera1.Size = New System.Drawing.Size(98, 19)
        Me.CheckBox_Camera1.TabIndex = 81
        Me.CheckBox_Camera1.Text = "カメラを使う"
        Me.CheckBox_Camera1.UseVisualStyleBackColor = True
        '
        'Label_Output1
        '
        Me.Label_Output1.BackColor = System.Drawing.Color.White
        Me.Label_Output1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_Output1.Location = New System.Drawing.Point(72, 239)
        Me.Label_Output1.Name = "Label_Output1"
        Me.Label_Output1.Size = New System.Drawing.Size(108, 19)
        Me.Label_Output1.TabIndex = 76
        Me.Label_Output1.Text = "出力ピン"
        Me.Label_Output1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Format1
        '
        Me.Label_Format1.BackColor = System.Drawing.Color.White
        Me.Label_Format1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_Format1.Location = New System.Drawing.Point(72, 263)
        Me.Label_Format1.Name = "Label_Format1"
        Me.Label_Format1.Size = New System.Drawing.Size(108, 19)
        Me.Label_Format1.TabIndex = 77
        Me.Label_Format1.Text = "フォーマット"
        Me.Label_Format1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Camera1
        '
        Me.Label_Camera1.BackColor = System.Drawing.Color.White
        Me.Label_Camera1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_Camera1.Location = New System.Drawing.Point(72, 217)
        Me.Label_Camera1.Name = "Label_Camera1"
        Me.Label_Camera1.Size = New System.Drawing.Size(108, 19)
        Me.Label_Camera1.TabIndex = 75
        Me.Label_Camera1.Text = "カメラ"
        Me.Label_Camera1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Camera1
        '
        Me.ComboBox_Camera1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Camera1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Camera1.FormattingEnabled = True
        Me.ComboBox_Camera1.Location = New System.Drawing.Point(202, 217)
        Me.ComboBox_Camera1.Name = "ComboBox_Camera1"
        Me.ComboBox_Camera1.Size = New System.Drawing.Size(156, 23)
        Me.ComboBox_Camera1.TabIndex = 78
        '
        'ComboBox_Output1
        '
        Me.ComboBox_Output1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Output1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Output1.FormattingEnabled = True
        Me.ComboBox_Output1.Location = New System.Drawing.Point(202, 239)
        Me.ComboBox_Output1.Name = "ComboBox_Output1"
        Me.ComboBox_Output1.Size = New System.Drawing.Size(156, 23)
        Me.ComboBox_Output1.TabIndex = 79
        '
        'ComboBox_Format1
        '
        Me.ComboBox_Format1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Format1.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Format1.FormattingEnabled = True
        Me.ComboBox_Format1.Location = New System.Drawing.Point(202, 263)
        Me.ComboBox_Format1.Name = "ComboBox_Format1"
        Me.ComboBox_Format1.Size = New System.Drawing.Size(156, 23)
        Me.ComboBox_Format1.TabIndex = 80
        '
        'Label_Encoder
        '
        Me.Label_Encoder.BackColor = System.Drawing.Color.White
        Me.Label_Encoder.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_Encoder.Location = New System.Drawing.Point(73, 311)
        Me.Label_Encoder.Name = "Label_Encoder"
        Me.Label_Encoder.Size = New System.Drawing.Size(108, 19)
        Me.Label_Encoder.TabIndex = 82
        Me.Label_Encoder.Text = "圧縮"
        Me.Label_Encoder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Encorder
        '
        Me.ComboBox_Encorder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Encorder.Font = New System.Drawing.Font("HGPｺﾞｼｯｸM", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_Encorder.FormattingEnabled = True
        Me.ComboBox_Encorder.Location = New System.Drawing.Point(203, 307)
        Me.ComboBox_Encorder.Name = "ComboBox_Encorder"
        Me.ComboBox_Encorder.Size = New System.Drawing.Size(423, 23)
        Me.ComboBox_Encorder.TabIndex = 83
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(987, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox_Camera1)
        Me.Controls.Add(Me.Label_Output1)
        Me.Controls.Add(Me.Label_Format1)
        Me.Controls.Add(Me.Label_Camera1)
        Me.Controls.Add(Me.ComboBox_Camera1)
        Me.Controls.Add(Me.ComboBox_Output1)
        Me.Controls.Add(Me.ComboBox_Format1)
        Me.Controls.Add(Me.Label_Encoder)
        Me.Controls.Add(Me.ComboBox_Encorder)
        Me.Controls.Add(Me.Button_Browse)
        Me.Controls.Add(Me.ComboBox_Language)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form_Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents Button_STEP As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Language As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button_Browse As System.Windows.Forms.Button
    Friend WithEvents CheckBox_Camera1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Output1 As System.Windows.Forms.Label
    Friend WithEvents Label_Format1 As System.Windows.Forms.Label
    Friend WithEvents Label_Camera1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Camera1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Output1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Format1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Encoder As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Encorder As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
