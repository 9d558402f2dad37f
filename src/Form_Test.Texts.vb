' Sets the visible text of the form's titles, column and row headers, cell labels and buttons from
' strings in the project's resources, so the wording is kept in resource files rather than in the
' control setup. Each control gets exactly one resource string.
Partial Public Class Form_Test
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each assignment replaces the control's current text, so calling this again simply reapplies
    ''' the resource strings.
    ''' </summary>
    Private Sub SetFormStr()
        Me.Title1.Text = My.Resources.Test_Title1
        Me.Title2.Text = My.Resources.Test_Title2
        Me.Title3.Text = My.Resources.Test_Title3
        Me.Title4.Text = My.Resources.Test_Title4
        Me.Title5.Text = My.Resources.Test_Title5

        Me.Colum1.Text = My.Resources.Test_Colum1
        Me.Colum2.Text = My.Resources.Test_Colum2

        Me.Row1.Text = My.Resources.Test_Row1
        Me.Row2.Text = My.Resources.Test_Row2
        Me.Row3.Text = My.Resources.Test_Row3
        Me.Row4.Text = My.Resources.Test_Row4
        Me.Row5.Text = My.Resources.Test_Row5
        Me.Row6.Text = My.Resources.Test_Row6
        Me.Row7.Text = My.Resources.Test_Row7

        ' Both columns of row 3 get the same three pairs of strings (Text1/Text11, Text2/Text21,
        ' Text3/Text31) at positions 1/4, 2/5 and 3/6, so editing one resource changes both
        ' columns.
        Me.Row3_Col1_1.Text = My.Resources.Test_Row3_Text1
        Me.Row3_Col1_4.Text = My.Resources.Test_Row3_Text11
        Me.Row3_Col2_1.Text = My.Resources.Test_Row3_Text1
        Me.Row3_Col2_4.Text = My.Resources.Test_Row3_Text11
        Me.Row3_Col1_2.Text = My.Resources.Test_Row3_Text2
        Me.Row3_Col1_5.Text = My.Resources.Test_Row3_Text21
        Me.Row3_Col2_2.Text = My.Resources.Test_Row3_Text2
        Me.Row3_Col2_5.Text = My.Resources.Test_Row3_Text21
        Me.Row3_Col1_3.Text = My.Resources.Test_Row3_Text3
        Me.Row3_Col1_6.Text = My.Resources.Test_Row3_Text31
        Me.Row3_Col2_3.Text = My.Resources.Test_Row3_Text3
        Me.Row3_Col2_6.Text = My.Resources.Test_Row3_Text31


        Me.Row4_1.Text = My.Resources.Test_Row4_Text1
        Me.Row4_2.Text = My.Resources.Test_Row4_Text2
        Me.Row4_3.Text = My.Resources.Test_Row4_Text3

        ' Row 5 texts go to labels named by number rather than by row and column, so this block is
        ' where that mapping can be seen.
        Me.Label45.Text = My.Resources.TEST_Row5_Label1
        Me.Label43.Text = My.Resources.TEST_Row5_Label2
        Me.Label55.Text = My.Resources.TEST_Row5_Label3
        Me.Label56.Text = My.Resources.TEST_Row5_Label4

        ' Unlike row 3, row 6 uses six distinct strings: Text1 to Text3 in column 1 and Text4 to
        ' Text6 in column 2.
        Me.Row6_Col1_1.Text = My.Resources.Test_Row6_Text1
        Me.Row6_Col1_2.Text = My.Resources.Test_Row6_Text2
        Me.Row6_Col1_3.Text = My.Resources.Test_Row6_Text3
        Me.Row6_Col2_1.Text = My.Resources.Test_Row6_Text4
        Me.Row6_Col2_2.Text = My.Resources.Test_Row6_Text5
        Me.Row6_Col2_3.Text = My.Resources.Test_Row6_Text6

        Me.Row7_1.Text = My.Resources.Test_Row7_Text1
        Me.Row7_2.Text = My.Resources.Test_Row7_Text2

        Me.Button_Close.Text = My.Resources.Test_Button1
        Me.Button2.Text = My.Resources.Test_Button2
        Me.Button_STEP.Text = My.Resources.Test_Button3

        ' Button3 and Button4 take their captions from the Camera_ resource strings, so editing
        ' those strings also changes these buttons.
        Me.Button1.Text = My.Resources.Test_Button4
        Me.Button3.Text = My.Resources.Camera_Button4
        Me.Button4.Text = My.Resources.Camera_Button2

    End Sub

End Class
