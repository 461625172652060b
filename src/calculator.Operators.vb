' Operator and memory routines for the calculator form. The three operator routines share one
' sequence. First they clear a "MATH ERROR" shown in TextBox3 and carry any equals result forward.
' Next they work out a pending operation left to right and log it to TextBox4. Last they set the
' new symbol in sym and move input to the second operand. Their shared state lives in My.Settings:
' val1 and val2 hold the operands, eq means a result is on show, lbl1 and lbl2 mark the active
' entry box (TextBox1 or TextBox2), and mem holds the value that mems stores and meml recalls
' through TextBox5.
Namespace ZalvaTix
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets subtraction as the next operation, first working out whatever operation is already
    ''' pending so operators chain left to right with no precedence.
    ''' </summary>
    Private Sub dominus()
        ' A math error resets to a fresh first operand of 0 with TextBox1 active, so the checks
        ' below find no pending operation.
        If TextBox3.Text = "MATH ERROR" Then
            TextBox1.Text = "0"
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl2 = False
            My.Settings.lbl1 = True
            My.Settings.val1 = 0
            My.Settings.val2 = 0
        Else
            ' Val reads only the leading number, so an empty box gives 0 and "12abc" gives 12.
            My.Settings.val1 = Val(TextBox1.Text)
        End If
        ' After an equals result, the result is carried into TextBox1 and execution continues, so
        ' the new operator is still applied.
        If My.Settings.eq = True Then
            My.Settings.eq = False
            TextBox1.Text = TextBox3.Text
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Val(TextBox3.Text)
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        ' The pending operation runs only when the second operand box is active and holds text.
        ' For example, TextBox1 "7", sym "+" and TextBox2 "2" put "9" in TextBox1.
        If My.Settings.lbl2 = True And TextBox2.Text <> "" Then
            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = Val(TextBox2.Text)
            ' result keeps the first operand only so the history line below can show it after
            ' TextBox1 is overwritten.
            result = My.Settings.val1 ' DEBUG!
            If sym.Text = "+" Then
                ' The Double result is turned into text when assigned, and that text becomes the
                ' displayed first operand.
                TextBox1.Text = My.Settings.val1 + My.Settings.val2
            ElseIf sym.Text = "-" Then
                TextBox1.Text = My.Settings.val1 - My.Settings.val2
            ElseIf sym.Text = "x" Then
                TextBox1.Text = My.Settings.val1 * My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 <> 0 Then
                TextBox1.Text = My.Settings.val1 / My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 = 0 Then
                ' The zero check compares the value of TextBox2, so "0.0" takes this branch too.
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Division par zéro impossible!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke dele med null!", MsgBoxStyle.Critical)
                End If
                ' Leaving here keeps sym, the flags, the buttons and TextBox2 as they are, so the
                ' division by zero stays pending. A Language other than the three listed shows no
                ' message but still leaves.
                Exit Sub
            End If

            ' DEBUG - Append to TextBox4 in cases where TextBox2's value is negative.

            If Val(TextBox2.Text) < 0 Then
                ' A negative second operand is wrapped so the line reads clearly, e.g. 5, "-" and
                ' "-3" log "5 - (-3) = 8".
                TextBox4.Text += result & " " & sym.Text & " (" & TextBox2.Text & ") = " & TextBox1.Text & vbNewLine ' Now add this with parentheses!
            Else
                TextBox4.Text += result & " " & sym.Text & " " & TextBox2.Text & " = " & TextBox1.Text & vbNewLine
                ' Re-assign val1 to the answer:
            End If

            saved = False

            ' The answer becomes the first operand for the operator being set, so 2 + 3 followed
            ' by this routine shows 5 and waits for the number to subtract.
            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
        End If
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
        ' Input now goes to TextBox2, and mems and meml pick their box from these same two flags.
        My.Settings.lbl1 = False
        My.Settings.lbl2 = True
        sym.Text = "-"
        ' An empty first operand is shown as 0, so a later Val still gives a number and the
        ' display is never blank.
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Runs the same sequence as the subtraction routine, then sets "x" and reloads val1 from the
    ''' display.
    ''' </summary>
    Private Sub doby() ' MULTIPLICATION
        If TextBox3.Text = "MATH ERROR" Then
            TextBox1.Text = "0"
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl2 = False
            My.Settings.lbl1 = True
            My.Settings.val1 = 0
            My.Settings.val2 = 0
        Else
            My.Settings.val1 = Val(TextBox1.Text)
        End If
        If My.Settings.eq = True Then
            If TextBox3.Text <> "MATH ERROR" Then
                TextBox1.Text = TextBox3.Text
                My.Settings.val1 = Val(TextBox3.Text)
            ElseIf TextBox3.Text = "MATH ERROR" Then
                TextBox1.Text = "0"
                My.Settings.val1 = 0
            End If
            My.Settings.eq = False
            TextBox1.Text = TextBox3.Text
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Val(TextBox3.Text)
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        ' With no precedence, pressing x after 2 + 3 first gives 5, so 2 + 3 x 4 ends as 20, not
        ' 14.
        If My.Settings.lbl2 = True And TextBox2.Text <> "" Then
            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = Val(TextBox2.Text)
            result = My.Settings.val1 ' DEBUG!
            If sym.Text = "+" Then
                TextBox1.Text = My.Settings.val1 + My.Settings.val2
            ElseIf sym.Text = "-" Then
                TextBox1.Text = My.Settings.val1 - My.Settings.val2
            ElseIf sym.Text = "x" Then
                TextBox1.Text = My.Settings.val1 * My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 <> 0 Then
                TextBox1.Text = My.Settings.val1 / My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 = 0 Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Division par zéro impossible!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke dele med null!", MsgBoxStyle.Critical)
                End If
                ' On division by zero the routine stops before sym is set, so "/" stays the
                ' pending operator.
                Exit Sub
            End If

            ' DEBUG - Append to TextBox4 in cases where TextBox2's value is negative.

            If Val(TextBox2.Text) < 0 Then
                TextBox4.Text += result & " " & sym.Text & " (" & TextBox2.Text & ") = " & TextBox1.Text & vbNewLine ' Now add this with parentheses!
            Else
                TextBox4.Text += result & " " & sym.Text & " " & TextBox2.Text & " = " & TextBox1.Text & vbNewLine
                ' Re-assign val1 to the answer:
            End If

            saved = False

            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
        End If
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
        My.Settings.lbl1 = False
        My.Settings.lbl2 = True
        ' MULTIPLICATION PROCESS:
        sym.Text = "x"
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
        ' Reloading val1 makes it match TextBox1 on return, whichever reset or evaluation path ran
        ' above.
        My.Settings.val1 = Val(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Sets division as the next operation, using the same reset, carry and evaluate sequence as
    ''' the other two operator routines.
    ''' </summary>
    Private Sub dodiv()
        If TextBox3.Text = "MATH ERROR" Then
            TextBox1.Text = "0"
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.eq = False
            My.Settings.lbl2 = False
            My.Settings.lbl1 = True
            My.Settings.val1 = 0
            My.Settings.val2 = 0
        Else
            My.Settings.val1 = Val(TextBox1.Text)
        End If
        If My.Settings.eq = True Then
            If TextBox3.Text <> "MATH ERROR" Then
                TextBox1.Text = Val(TextBox3.Text)
                My.Settings.val1 = Val(TextBox3.Text)
            ElseIf TextBox3.Text = "MATH ERROR" Then
                TextBox1.Text = "0"
                My.Settings.val1 = 0
            End If
            My.Settings.eq = False
            TextBox1.Text = TextBox3.Text
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = Val(TextBox3.Text)
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl2 = True And TextBox2.Text <> "" Then
            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = Val(TextBox2.Text)
            result = My.Settings.val1 ' DEBUG!
            If sym.Text = "+" Then
                TextBox1.Text = My.Settings.val1 + My.Settings.val2
            ElseIf sym.Text = "-" Then
                TextBox1.Text = My.Settings.val1 - My.Settings.val2
            ElseIf sym.Text = "x" Then
                TextBox1.Text = My.Settings.val1 * My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 <> 0 Then
                ' This is Double division, so 7 / 2 gives 3.5, and a quotient beyond the Double
                ' range becomes infinity rather than an error.
                TextBox1.Text = My.Settings.val1 / My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 = 0 Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Division par zéro impossible!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke dele med null!", MsgBoxStyle.Critical)
                End If
                Exit Sub
            End If

            ' DEBUG - Append to TextBox4 in cases where TextBox2's value is negative.

            If Val(TextBox2.Text) < 0 Then
                TextBox4.Text += result & " " & sym.Text & " (" & TextBox2.Text & ") = " & TextBox1.Text & vbNewLine ' Now add this with parentheses!
            Else
                TextBox4.Text += result & " " & sym.Text & " " & TextBox2.Text & " = " & TextBox1.Text & vbNewLine
                ' Re-assign val1 to the answer:
            End If

            saved = False

            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
        End If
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
        ' Unlike the other two operator routines, this one leaves Button20 as it is.
        Button11.Enabled = True
        My.Settings.lbl1 = False
        My.Settings.lbl2 = True
        sym.Text = "/"
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
        ' val1 is reloaded so it matches TextBox1 at the end, as in the multiplication routine.
        My.Settings.val1 = Val(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Each Infinity check looks only at the box tied to the flag that is set, and compares the
    ''' exact text "Infinity". This message is in English only, whatever Language is set.
    ''' </summary>
    Private Sub mems()
        If TextBox1.Text = "Infinity" And My.Settings.lbl1 = True Then
            MsgBox("Cannot store infinity!", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf TextBox2.Text = "Infinity" And My.Settings.lbl2 = True Then
            MsgBox("Cannot store infinity!", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf TextBox3.Text = "Infinity" And My.Settings.eq = True Then
            MsgBox("Cannot store infinity!", MsgBoxStyle.Critical)
            Exit Sub
        Else
            Try
                ' A result on show takes priority over both entry boxes. Leaving early is fine
                ' because TextBox5 is already updated.
                If My.Settings.eq = True Then
                    My.Settings.mem = TextBox3.Text
                    TextBox5.Text = My.Settings.mem
                    Exit Sub
                ElseIf My.Settings.lbl1 = True Then
                    My.Settings.mem = TextBox1.Text
                ElseIf My.Settings.lbl2 = True Then
                    My.Settings.mem = TextBox2.Text
                End If
            Catch ex As Exception
                ' If the assignment fails, mem keeps its old value, and the line after End If
                ' shows that old value in TextBox5.
                If My.Settings.Language = "English" Then
                    MsgBox("No value found")
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Valeur non trouvée")
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Ingen verdi funnet")
                End If
            End Try
        End If
        ' Shows the stored value whether it was just replaced or left unchanged.
        TextBox5.Text = My.Settings.mem
    End Sub

    ''' <summary>
    ''' Recalls mem into whichever entry box is active, after clearing any result on show.
    ''' </summary>
    Private Sub meml()
        ' A result on show is dropped first, so the recalled value starts a new entry. lbl1 and
        ' lbl2 are left as they are.
        If My.Settings.eq = True Then
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            sym.Text = ""
            My.Settings.eq = False
        End If
        ' Only one box receives the value, and only when exactly one flag is set. With both flags
        ' on or both off, nothing is written.
        If My.Settings.lbl1 = False And My.Settings.lbl2 = True Then
            TextBox2.Text = My.Settings.mem
        End If
        If My.Settings.lbl1 = True And My.Settings.lbl2 = False Then
            TextBox1.Text = My.Settings.mem
        End If
    End Sub
End Class
End Namespace
