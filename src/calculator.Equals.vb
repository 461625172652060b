' Runs the equals step, the clear buttons, the log clear, and the tangent and constant buttons of
' the calculator form. Its state lives in My.Settings, not in fields: lbl1 or lbl2 says whether
' TextBox1 or TextBox2 is the operand being entered, eq says a result is shown, val1 and val2 hold
' the numbers, and sym holds the operator. doeq reads both boxes, puts the result in TextBox3 and
' appends a line to the TextBox4 log, then sets eq. Because eq is set, the next equals, clear,
' constant or tangent press starts a new calculation. Messages are chosen by comparing
' My.Settings.Language with English, French or Norsk.
Imports System.Math

Namespace ZalvaTix
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out TextBox1 sym TextBox2 into TextBox3 and logs it; after it runs, eq is True and
    ''' lbl1 is the active flag again.
    ''' </summary>
    Private Sub doeq()
        ' Re-enables the twelve buttons that other handlers may have disabled, before any check
        ' can exit.
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        Button11.Enabled = True
        Button20.Enabled = True

        ' A second equals right after a result wipes everything, so sym becomes empty and the
        ' operator warning below is shown instead of recomputing.
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        ' With no operator the sub does nothing further; if Language matches none of the three, no
        ' message appears but the Else branch is still skipped.
        If sym.Text = "" Then
            If My.Settings.Language = "English" Then
                MsgBox("Select an operator first!", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Veuillez choisir un opérateur!", MsgBoxStyle.Critical)
                Exit Sub
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Velg en operatør først!", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            ' An empty first operand counts as 0, so "" + 5 gives 5.
            If TextBox1.Text = "" Then
                TextBox1.Text = "0"
            End If
            ' An empty second operand counts as 0, except for division, where it is refused before
            ' anything is computed.
            If TextBox2.Text = "" Then
                If sym.Text = "/" Then
                    If My.Settings.Language = "English" Then
                        MsgBox("Select a correct value first!", MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf My.Settings.Language = "French" Then
                        MsgBox("Veuillez choisir une valeur valide!", MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf My.Settings.Language = "Norsk" Then
                        MsgBox("Velg en riktig verdi først!", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    ' Reached when Language matches none of the three names, so division with an
                    ' empty divisor still stops here.
                    Exit Sub
                Else
                    TextBox2.Text = "0"
                End If
            End If
            ' Val reads the leading number of the text and gives 0 for text that does not start
            ' with one; for example "12abc" gives 12.
            My.Settings.val2 = Val(TextBox2.Text)
            My.Settings.val1 = Val(TextBox1.Text)
            Try
                ' The sym checks are independent Ifs; an operator text other than "+", "-", "x" or
                ' "/" leaves TextBox3 as it was but is still logged below.
                If sym.Text = "+" Then
                    TextBox3.Text = My.Settings.val1 + My.Settings.val2
                End If
                If sym.Text = "-" Then
                    TextBox3.Text = My.Settings.val1 - My.Settings.val2
                End If
                If sym.Text = "x" Then
                    TextBox3.Text = My.Settings.val1 * My.Settings.val2
                End If
                ' A zero divisor writes "MATH ERROR" as the result and jumps past the division, so
                ' that text is what reaches the log.
                If sym.Text = "/" And My.Settings.val2 = 0 Then
                    If My.Settings.Language = "English" Then
                        MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    ElseIf My.Settings.Language = "French" Then
                        MsgBox("Division par zéro impossible!", MsgBoxStyle.Critical)
                    ElseIf My.Settings.Language = "Norsk" Then
                        MsgBox("Kan ikke dele med null!", MsgBoxStyle.Critical)
                    End If
                    TextBox3.Text = "MATH ERROR"
                    GoTo Final
                End If
                ' Worked case: 8 / 2 gives val1 8 and val2 2, so TextBox3 shows 4.
                If sym.Text = "/" And My.Settings.val2 <> 0 Then
                    TextBox3.Text = My.Settings.val1 / My.Settings.val2
                End If
            Catch ex As Exception
                If My.Settings.Language = "English" Then
                    MsgBox("Unexpected error" + vbCrLf + ex.ToString + vbCrLf + "Please send that code to errors@calc.example" + vbCrLf + "Thank you.", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Erreur inatendue" + vbCrLf + ex.ToString + vbCrLf + "Veuillez ce code à errors@calc.example" + vbCrLf + "Merci.", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Uventet feil" + vbCrLf + ex.ToString + vbCrLf + "Vennligst send den koden til errors@calc.example" + vbCrLf + "Takk.", MsgBoxStyle.Critical)
                End If
            End Try
' Every path that gets past the operand checks ends here, which returns the form to first-operand
' entry with eq set and clears the numeric operands; the boxes keep their text for display.
Final:
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            My.Settings.eq = True
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            ' A negative second operand is wrapped in parentheses; for example 5 - -3 is logged as
            ' "5 - (-3) = 8".
            If Val(TextBox2.Text) < 0 Then
                TextBox4.Text = TextBox4.Text + TextBox1.Text + " " + sym.Text + " " + "(" + TextBox2.Text + ")" + " = " + TextBox3.Text + vbCrLf
            Else
                TextBox4.Text = TextBox4.Text + TextBox1.Text + " " + sym.Text + " " + TextBox2.Text + " = " + TextBox3.Text + vbCrLf
            End If
            ' Copies the whole log into log and sets saved to False, so the new line counts as not
            ' yet saved.
            log = TextBox4.Text
            saved = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the memory value and its display to 0.
    ''' </summary>
    Private Sub memc()
        My.Settings.mem = 0
        TextBox5.Text = 0
    End Sub
    ''' <summary>
    ''' Clears the operand being entered: with lbl1 active it clears the first operand and the
    ''' operator, and with lbl2 active it clears the second operand and the result.
    ''' </summary>
    Private Sub c()
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        Button11.Enabled = True
        Button20.Enabled = True
        ' When eq is also True, both this block and the eq block below run; the eq block clears
        ' everything anyway.
        If My.Settings.lbl1 = True And My.Settings.lbl2 = False Then
            My.Settings.val1 = 0
            TextBox1.Text = ""
            sym.Text = ""
        End If
        ' Keeps TextBox1 and sym, so the user can retype only the second operand.
        If My.Settings.lbl1 = False And My.Settings.lbl2 = True Then
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
        End If
        ' After a result, clearing wipes all three boxes and the operator so the next input starts
        ' fresh.
        If My.Settings.eq = True Then
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            sym.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Unlike c, clears both operands, the result and the operator whatever the state, and makes
    ''' TextBox1 the active box again.
    ''' </summary>
    Private Sub ce()
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button10.Enabled = True
        Button11.Enabled = True
        Button20.Enabled = True
        My.Settings.lbl1 = True
        My.Settings.lbl2 = False
        My.Settings.val1 = 0
        My.Settings.val2 = 0
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        My.Settings.eq = False
        sym.Text = ""
    End Sub
    Private Sub ClearLog_Click(sender As System.Object, e As System.EventArgs) Handles ClearLog.Click
        ' An empty log is left alone without asking.
        If TextBox4.Text = "" Then
            Exit Sub
        End If
        If My.Settings.Language = "English" Then
            ' Only a Yes answer clears the log; saved is set to True because an empty log has
            ' nothing left to save.
            If MsgBox("Are you sure you want to clear you log?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TextBox4.Text = ""
                saved = True
            End If
        ElseIf My.Settings.Language = "French" Then
            If MsgBox("Êtes-vous sûr de vouloir effacer votre historique?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TextBox4.Text = ""
                saved = True
            End If
        ElseIf My.Settings.Language = "Norsk" Then
            If MsgBox("er du sikker på at du vil slette loggen?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TextBox4.Text = ""
                saved = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Button22 to Button30 handlers below only forward to the private routines that do the
    ''' work.
    ''' </summary>
    Private Sub Button22_Click_1(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        Call dotan()
    End Sub


    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs) Handles Button24.Click
        Call dosin()
    End Sub

    Private Sub Button25_Click(sender As System.Object, e As System.EventArgs) Handles Button25.Click
        Call docos()
    End Sub

    Private Sub Button26_Click(sender As System.Object, e As System.EventArgs) Handles Button26.Click
        Call pi1()
    End Sub

    Private Sub Button27_Click(sender As System.Object, e As System.EventArgs) Handles Button27.Click
        Call pi6()
    End Sub

    Private Sub Button28_Click(sender As System.Object, e As System.EventArgs) Handles Button28.Click
        Call pi4()
    End Sub

    Private Sub Button29_Click(sender As System.Object, e As System.EventArgs) Handles Button29.Click
        Call pi3()
    End Sub

    Private Sub Button30_Click(sender As System.Object, e As System.EventArgs) Handles Button30.Click
        Call pi2()
    End Sub
    ''' <summary>
    ''' Puts a fixed constant into the active operand box; after a result it first starts a new
    ''' calculation with the constant as the first operand.
    ''' </summary>
    Private Sub pi2()
        If My.Settings.eq Then
            TextBox1.Text = "1.5707963267948966192313216916398"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        ' After the eq reset lbl1 is True, so this writes the same text again; val1 is not set
        ' here, since doeq reads it from TextBox1.
        If My.Settings.lbl1 Then
            TextBox1.Text = "1.5707963267948966192313216916398"
        End If
        If My.Settings.lbl2 Then
            TextBox2.Text = "1.5707963267948966192313216916398"
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as pi2, with a different constant.
    ''' </summary>
    Private Sub pi3()
        If My.Settings.eq Then
            TextBox1.Text = "1.0471975511965977461542144610932"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 Then
            TextBox1.Text = "1.0471975511965977461542144610932"
        End If
        If My.Settings.lbl2 Then
            TextBox2.Text = "1.0471975511965977461542144610932"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as pi2, with a different constant.
    ''' </summary>
    Private Sub pi4()
        If My.Settings.eq Then
            TextBox1.Text = "0.78539816339744830961566084581988"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 Then
            TextBox1.Text = "0.78539816339744830961566084581988"
        End If
        If My.Settings.lbl2 Then
            TextBox2.Text = "0.78539816339744830961566084581988"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as pi2, with a different constant.
    ''' </summary>
    Private Sub pi6()
        If My.Settings.eq Then
            TextBox1.Text = "0.52359877559829887307710723054658"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 Then
            TextBox1.Text = "0.52359877559829887307710723054658"
        End If
        If My.Settings.lbl2 Then
            TextBox2.Text = "0.52359877559829887307710723054658"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as pi2, with a different constant.
    ''' </summary>
    Private Sub pi1()
        If My.Settings.eq Then
            TextBox1.Text = "3.1415926535897932384626433832795"
            My.Settings.val2 = 0
            TextBox2.Text = ""
            sym.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        End If
        If My.Settings.lbl1 Then
            TextBox1.Text = "3.1415926535897932384626433832795"
        End If
        If My.Settings.lbl2 Then
            TextBox2.Text = "3.1415926535897932384626433832795"
        End If
    End Sub
    ''' <summary>
    ''' Applies Tan or Tanh from System.Math to one value, and the caption of Button22 chooses
    ''' which; any other caption does nothing. Math.Tan takes its argument in radians.
    ''' </summary>
    Private Sub dotan()
        If Button22.Text = "Tangent" Then
            ' Checks run in order: an empty active box is refused, then a shown result, then the
            ' active operand. The empty-box test comes first, so an empty active box is refused
            ' even while a result is shown.
            If TextBox1.Text = "" And My.Settings.lbl1 Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do tangent to null value", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer la tangente sur une valeur nulle", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke tangere med null verdi", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            ElseIf TextBox2.Text = "" And My.Settings.lbl2 Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do tangent to null value", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer la tangente sur une valeur nulle", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke tangere med null verdi", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            ElseIf My.Settings.eq Then
                My.Settings.val1 = Tan(Val(TextBox3.Text))
                TextBox1.Text = My.Settings.val1
                My.Settings.val2 = 0
                TextBox2.Text = ""
                sym.Text = ""
                TextBox3.Text = ""
                My.Settings.eq = False
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 Then
                My.Settings.val1 = Tan(Val(TextBox1.Text))
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 Then
                My.Settings.val2 = Tan(Val(TextBox2.Text))
                TextBox2.Text = My.Settings.val2
            End If
        ElseIf Button22.Text = "Tanh" Then
            If TextBox1.Text = "" And My.Settings.lbl1 Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do tanh to null value", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer la tanh sur une valeur nulle", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do tanh med null verdi", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            ElseIf TextBox2.Text = "" And My.Settings.lbl2 Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do tanh to null value", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer la tanh sur une valeur nulle", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do tanh med null verdi", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            ElseIf My.Settings.eq Then
                My.Settings.val1 = Tanh(Val(TextBox3.Text))
                TextBox1.Text = My.Settings.val1
                My.Settings.val2 = 0
                TextBox2.Text = ""
                sym.Text = ""
                TextBox3.Text = ""
                My.Settings.eq = False
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 Then
                My.Settings.val1 = Tanh(Val(TextBox1.Text))
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 Then
                My.Settings.val2 = Tanh(Val(TextBox2.Text))
                TextBox2.Text = My.Settings.val2
            End If
        End If
    End Sub
End Class
End Namespace
