' Resets and re-enables the side-specific entry controls of the test form, and checks typed Jamar
' values and a date field. A change to ComboBox_Test04 or ComboBox_Test01 passes through guards on
' the other combo and on the New_OR_Edit and mShow flags, then calls ChangeListButton.
' ChangeListButton empties the sensory, 2PD, MMT and checklist controls first and then enables
' only the set for the chosen side. The TextChanged and LostFocus handlers act on their own; each
' clears its field when conversion fails.
Option Explicit On 

Partial Public Class Form_Test
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads ComboBox_Test04.SelectedIndex only after the reset, so the result depends on the side
    ''' selection alone and not on the order of earlier calls. Both combo handlers rely on this
    ''' method alone to apply the side rules.
    ''' </summary>
    Private Sub ChangeListButton()
        ' Clears every sensory, 2PD, MMT and checklist entry before the enable rules are applied,
        ' so no value from the previous side carries over into the new one.
        ComboBox_Semes01.SelectedIndex = -1
        ComboBox_Semes02.SelectedIndex = -1
        ComboBox_Semes03.SelectedIndex = -1
        ComboBox_Semes04.SelectedIndex = -1
        ComboBox_Semes05.SelectedIndex = -1
        ComboBox_Semes06.SelectedIndex = -1
        ComboBox_S2PD01.SelectedIndex = -1
        ComboBox_S2PD02.SelectedIndex = -1
        ComboBox_MMT01.SelectedIndex = -1
        ComboBox_MMT02.SelectedIndex = -1
        ComboBox_MMT03.SelectedIndex = -1
        ComboBox_MMT04.SelectedIndex = -1

        ' Every box is unchecked before the Enabled flags change, so a box that ends up disabled
        ' cannot keep a tick from the previous side.
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox9.Checked = False
        CheckBox18.Checked = False
        CheckBox17.Checked = False
        CheckBox16.Checked = False
        CheckBox15.Checked = False
        CheckBox14.Checked = False
        CheckBox13.Checked = False
        CheckBox12.Checked = False
        CheckBox11.Checked = False
        CheckBox10.Checked = False
        CheckBox36.Checked = False
        CheckBox35.Checked = False
        CheckBox34.Checked = False
        CheckBox33.Checked = False
        CheckBox32.Checked = False
        CheckBox31.Checked = False
        CheckBox30.Checked = False
        CheckBox20.Checked = False
        CheckBox29.Checked = False
        CheckBox21.Checked = False
        CheckBox22.Checked = False
        CheckBox23.Checked = False
        CheckBox24.Checked = False
        CheckBox25.Checked = False
        CheckBox26.Checked = False
        CheckBox27.Checked = False
        CheckBox28.Checked = False
        CheckBox37.Checked = False

        ' The solo, Jamar and Itami combos are never cleared or disabled here, so their values
        ' survive a side change and they stay usable for any side.
        ComboBox_solo01.Enabled = True
        ComboBox_solo02.Enabled = True
        ComboBox_solo03.Enabled = True
        ComboBox_Jamar01.Enabled = True
        ComboBox_Jamar02.Enabled = True
        ComboBox_Jamar03.Enabled = True
        ComboBox_Jamar04.Enabled = True
        ComboBox_Jamar05.Enabled = True
        ComboBox_Jamar06.Enabled = True
        ComboBox_Itami01.Enabled = True
        ComboBox_Itami02.Enabled = True

        ' The right and the left side enable mirror-image sets. Right turns on Semes01-03, S2PD01,
        ' MMT01 and CheckBox1-18, and left turns on Semes04-06, S2PD02, MMT02-04 and CheckBox20-37.
        ' Both sides, or no side (-1), enable everything.
        If ComboBox_Test04.SelectedIndex = ExamData.Test_Sub.ENUM_R Then
            ' SelectedIndex is compared directly with ExamData.Test_Sub values, so the item order
            ' in ComboBox_Test04 must match those enum values. For example, if ENUM_R were 0, the
            ' first item would pick this branch.
            ComboBox_Semes01.Enabled = True
            ComboBox_Semes02.Enabled = True
            ComboBox_Semes03.Enabled = True
            ComboBox_Semes04.Enabled = False
            ComboBox_Semes05.Enabled = False
            ComboBox_Semes06.Enabled = False
            ComboBox_S2PD01.Enabled = True
            ComboBox_S2PD02.Enabled = False
            ComboBox_MMT01.Enabled = True
            ComboBox_MMT02.Enabled = False
            ComboBox_MMT03.Enabled = False
            ComboBox_MMT04.Enabled = False
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox4.Enabled = True
            CheckBox5.Enabled = True
            CheckBox6.Enabled = True
            CheckBox7.Enabled = True
            CheckBox8.Enabled = True
            CheckBox9.Enabled = True
            CheckBox18.Enabled = True  
            CheckBox17.Enabled = True
            CheckBox16.Enabled = True
            CheckBox15.Enabled = True
            CheckBox14.Enabled = True
            CheckBox13.Enabled = True
            CheckBox12.Enabled = True
            CheckBox11.Enabled = True
            CheckBox10.Enabled = True
            ' These left-side boxes were already unchecked above, so disabling them also keeps
            ' them empty for a right-only test.
            CheckBox36.Enabled = False
            CheckBox35.Enabled = False
            CheckBox34.Enabled = False
            CheckBox33.Enabled = False
            CheckBox32.Enabled = False
            CheckBox31.Enabled = False
            CheckBox30.Enabled = False
            CheckBox20.Enabled = False
            CheckBox29.Enabled = False
            CheckBox21.Enabled = False
            CheckBox22.Enabled = False
            CheckBox23.Enabled = False
            CheckBox24.Enabled = False
            CheckBox25.Enabled = False
            CheckBox26.Enabled = False
            CheckBox27.Enabled = False
            CheckBox28.Enabled = False
            CheckBox37.Enabled = False
        ElseIf ComboBox_Test04.SelectedIndex = ExamData.Test_Sub.ENUM_L Then
            ' This branch is the exact mirror of the right branch: every control enabled there is
            ' disabled here, and the reverse.
            ComboBox_Semes01.Enabled = False
            ComboBox_Semes02.Enabled = False
            ComboBox_Semes03.Enabled = False
            ComboBox_Semes04.Enabled = True
            ComboBox_Semes05.Enabled = True
            ComboBox_Semes06.Enabled = True
            ComboBox_S2PD01.Enabled = False
            ComboBox_S2PD02.Enabled = True
            ComboBox_MMT01.Enabled = False
            ComboBox_MMT02.Enabled = True
            ComboBox_MMT03.Enabled = True
            ComboBox_MMT04.Enabled = True
            CheckBox1.Enabled = False
            CheckBox2.Enabled = False
            CheckBox3.Enabled = False
            CheckBox4.Enabled = False
            CheckBox5.Enabled = False
            CheckBox6.Enabled = False
            CheckBox7.Enabled = False
            CheckBox8.Enabled = False
            CheckBox9.Enabled = False
            CheckBox18.Enabled = False
            CheckBox17.Enabled = False
            CheckBox16.Enabled = False
            CheckBox15.Enabled = False
            CheckBox14.Enabled = False
            CheckBox13.Enabled = False
            CheckBox12.Enabled = False
            CheckBox11.Enabled = False
            CheckBox10.Enabled = False
            CheckBox36.Enabled = True
            CheckBox35.Enabled = True
            CheckBox34.Enabled = True
            CheckBox33.Enabled = True
            CheckBox32.Enabled = True
            CheckBox31.Enabled = True
            CheckBox30.Enabled = True
            CheckBox20.Enabled = True
            CheckBox29.Enabled = True
            CheckBox21.Enabled = True
            CheckBox22.Enabled = True
            CheckBox23.Enabled = True
            CheckBox24.Enabled = True
            CheckBox25.Enabled = True
            CheckBox26.Enabled = True
            CheckBox27.Enabled = True
            CheckBox28.Enabled = True
            CheckBox37.Enabled = True
        Else
            ' Reached for every index that is neither ENUM_R nor ENUM_L, including -1. Any further
            ' item added to ComboBox_Test04 would therefore enable every control.
            ComboBox_Semes01.Enabled = True
            ComboBox_Semes02.Enabled = True
            ComboBox_Semes03.Enabled = True
            ComboBox_Semes04.Enabled = True
            ComboBox_Semes05.Enabled = True
            ComboBox_Semes06.Enabled = True
            ComboBox_S2PD01.Enabled = True
            ComboBox_S2PD02.Enabled = True
            ComboBox_MMT01.Enabled = True
            ComboBox_MMT02.Enabled = True
            ComboBox_MMT03.Enabled = True
            ComboBox_MMT04.Enabled = True
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox4.Enabled = True
            CheckBox5.Enabled = True
            CheckBox6.Enabled = True
            CheckBox7.Enabled = True
            CheckBox8.Enabled = True
            CheckBox9.Enabled = True
            CheckBox18.Enabled = True
            CheckBox17.Enabled = True
            CheckBox16.Enabled = True
            CheckBox15.Enabled = True
            CheckBox14.Enabled = True
            CheckBox13.Enabled = True
            CheckBox12.Enabled = True
            CheckBox11.Enabled = True
            CheckBox10.Enabled = True
            CheckBox36.Enabled = True
            CheckBox35.Enabled = True
            CheckBox34.Enabled = True
            CheckBox33.Enabled = True
            CheckBox32.Enabled = True
            CheckBox31.Enabled = True
            CheckBox30.Enabled = True
            CheckBox20.Enabled = True
            CheckBox29.Enabled = True
            CheckBox21.Enabled = True
            CheckBox22.Enabled = True
            CheckBox23.Enabled = True
            CheckBox24.Enabled = True
            CheckBox25.Enabled = True
            CheckBox26.Enabled = True
            CheckBox27.Enabled = True
            CheckBox28.Enabled = True
            CheckBox37.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns at once while ComboBox_Test01 has no selection, so picking a side first neither
    ''' prompts nor resets anything.
    ''' </summary>
    Private Sub ComboBox_Test04_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Test04.SelectedIndexChanged

        If ComboBox_Test01.SelectedIndex = -1 Then
            Exit Sub
        End If

        ' When New_OR_Edit and mShow are both False, a side change wipes entered values only after
        ' the user answers Yes to test_Message6. In any other flag combination, ChangeListButton
        ' runs without a prompt.
        If (New_OR_Edit = False) And (mShow = False) Then

            If (MsgBox(My.Resources.test_Message6, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No) Then
                Exit Sub
            End If

        End If

        ChangeListButton()

    End Sub

    ''' <summary>
    ''' Needs a side already chosen in ComboBox_Test04. It resets the lists only when New_OR_Edit is
    ''' True and mShow is False, and it never asks for confirmation. With other flag values, a
    ''' change here leaves all controls untouched.
    ''' </summary>
    Private Sub ComboBox_Test01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Test01.SelectedIndexChanged

        If ComboBox_Test04.SelectedIndex = -1 Then
            Exit Sub
        End If

        If (New_OR_Edit = True) And (mShow = False) Then
            ChangeListButton()
        End If

    End Sub
    ''' <summary>
    ''' Checks the typed text by converting it, and the result in i is discarded. CDbl parses with
    ''' the current culture and CInt rounds half to even, so "12.5" becomes 12 and passes. A CDbl
    ''' failure such as "abc" and a CInt overflow such as "1e20" both reach the Catch.
    ''' </summary>
    Private Sub ComboBox_Jamar01_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar01.TextChanged
        Dim i As Integer

        Try
            If ComboBox_Jamar01.Text <> "" Then

                i = CInt(CDbl(ComboBox_Jamar01.Text))
            End If
        Catch ex As Exception
            ' After the message, the selection and text are cleared. Setting Text to "" raises
            ' TextChanged again, but the empty-text check skips conversion, so the handler does
            ' not loop.
            MsgBox(My.Resources.Test_Message2, MsgBoxStyle.Question)

            ComboBox_Jamar01.SelectedIndex = -1
            ComboBox_Jamar01.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Same conversion check and clearing as ComboBox_Jamar01, applied to ComboBox_Jamar02.
    ''' </summary>
    Private Sub ComboBox_Jamar02_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar02.TextChanged
        Dim i As Integer

        Try
            If ComboBox_Jamar02.Text <> "" Then
                i = CInt(CDbl(ComboBox_Jamar02.Text))
            End If
        Catch ex As Exception
            MsgBox(My.Resources.Test_Message2, MsgBoxStyle.Question)

            ComboBox_Jamar02.SelectedIndex = -1
            ComboBox_Jamar02.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Same conversion check and clearing as ComboBox_Jamar01, applied to ComboBox_Jamar03.
    ''' </summary>
    Private Sub ComboBox_Jamar03_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar03.TextChanged
        Dim i As Integer

        Try
            If ComboBox_Jamar03.Text <> "" Then
                i = CInt(CDbl(ComboBox_Jamar03.Text))
            End If
        Catch ex As Exception
            MsgBox(My.Resources.Test_Message2, MsgBoxStyle.Question)

            ComboBox_Jamar03.SelectedIndex = -1
            ComboBox_Jamar03.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Same conversion check and clearing as ComboBox_Jamar01, applied to ComboBox_Jamar04.
    ''' </summary>
    Private Sub ComboBox_Jamar04_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar04.TextChanged
        Dim i As Integer

        Try
            If ComboBox_Jamar04.Text <> "" Then
                i = CInt(CDbl(ComboBox_Jamar04.Text))
            End If
        Catch ex As Exception
            MsgBox(My.Resources.Test_Message2, MsgBoxStyle.Question)

            ComboBox_Jamar04.SelectedIndex = -1
            ComboBox_Jamar04.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Same conversion check and clearing as ComboBox_Jamar01, applied to ComboBox_Jamar05.
    ''' </summary>
    Private Sub ComboBox_Jamar05_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar05.TextChanged
        Dim i As Integer

        Try
            If ComboBox_Jamar05.Text <> "" Then
                i = CInt(CDbl(ComboBox_Jamar05.Text))
            End If
        Catch ex As Exception
            MsgBox(My.Resources.Test_Message2, MsgBoxStyle.Question)

            ComboBox_Jamar05.SelectedIndex = -1
            ComboBox_Jamar05.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Same conversion check and clearing as ComboBox_Jamar01, applied to ComboBox_Jamar06.
    ''' </summary>
    Private Sub ComboBox_Jamar06_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Jamar06.TextChanged
        Dim i As Integer

        Try
            If ComboBox_Jamar06.Text <> "" Then
                i = CInt(CDbl(ComboBox_Jamar06.Text))
            End If
        Catch ex As Exception
            MsgBox(My.Resources.Test_Message2, MsgBoxStyle.Question)

            ComboBox_Jamar06.SelectedIndex = -1
            ComboBox_Jamar06.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Runs when focus leaves the date box. An empty box is accepted and leaves TextBox2 unchanged.
    ''' </summary>
    Private Sub TextBox_Test02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Test02.LostFocus
        If TextBox_Test02.Text <> "" Then
            Try
                ' date1 is never used afterwards. A text that CDate cannot parse in the current
                ' culture throws here and goes straight to the Catch.
                Dim date1 As Date = CDate(TextBox_Test02.Text)
                ' DateDiff by month counts calendar-month boundaries and ignores the day. For
                ' example, from 31 Jan to 1 Feb gives 1, from 1 Jan to 31 Jan gives 0, and a date
                ' before mOpeDate gives a negative count.
                Dim lTmp As Long = DateDiff(DateInterval.Month, mOpeDate, CDate(TextBox_Test02.Text))
                TextBox2.Text = CStr(lTmp)
            Catch ex As Exception
                MsgBox(My.Resources.Test_Message3, MsgBoxStyle.Critical)
                ' Clearing the text and calling Focus put the cursor back in the box. The next
                ' LostFocus then finds it empty and passes, unless a new invalid date has been
                ' typed.
                TextBox_Test02.Text = ""
                TextBox_Test02.Focus()
            End Try
        End If

    End Sub
End Class
