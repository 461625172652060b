' Handles digit and decimal-point entry for a two-operand calculator form, plus the button and
' menu handlers that forward to shared routines. Flags in My.Settings hold the entry state: lbl1
' sends typed characters to TextBox1 (first operand), lbl2 sends them to TextBox2 (second
' operand), and eq marks that a finished result is showing in TextBox3. Each entry routine first
' checks eq to decide whether to start over or carry the result forward, then edits the selected
' box. The TextChanged handlers lock the keypad once an operand reaches 28 characters. doplus
' completes any pending operation, logs it to TextBox4, and then makes the result the first
' operand of a new addition.
Imports System.Runtime.InteropServices
Namespace ZalvaTix
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 call that hides the caret of the given window; its return value is ignored by every
    ''' caller here.
    ''' </summary>
    <DllImport("user32")> Private Shared Function HideCaret(ByVal hWnd As IntPtr) As Integer
    End Function
    ''' <summary>
    ''' An edit control sets up its caret when it receives focus, so the caret is hidden again on
    ''' each GotFocus. The same is done for the other boxes below.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        HideCaret(Me.TextBox1.Handle)
    End Sub
    Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        HideCaret(Me.TextBox2.Handle)
    End Sub
    Private Sub TextBox3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        HideCaret(Me.TextBox3.Handle)
    End Sub
    Private Sub TextBox4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.GotFocus
        HideCaret(Me.TextBox4.Handle)
    End Sub
    Private Sub TextBox5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        HideCaret(Me.TextBox5.Handle)
    End Sub
    ''' <summary>
    ''' Appends the digit 1 to the box picked by lbl1 (TextBox1) or lbl2 (TextBox2); when neither
    ''' flag is set, nothing is typed. lbl1 is tested first, so if both flags were set only TextBox1
    ''' would change. The other digit routines below follow the same steps.
    ''' </summary>
    Private Sub doone()
        ' After a finished calculation, a new digit starts a fresh one: both operand boxes, the
        ' result box, the stored values and the operator sign are cleared before the digit is
        ' added. The log in TextBox4 is kept.
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            ' A lone "0" is replaced rather than appended so no leading zero builds up: "0"
            ' becomes "1", while "10" becomes "101" and an empty box becomes "1".
            If TextBox1.Text = "0" Then
                TextBox1.Text = "1"
            Else
                TextBox1.Text += "1"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "1"
            Else
                TextBox2.Text += "1"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 2: reset after eq, then replace a lone "0" or append.
    ''' </summary>
    Private Sub dotwo()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "2"
            Else
                TextBox1.Text += "2"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "2"
            Else
                TextBox2.Text += "2"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 3.
    ''' </summary>
    Private Sub dothree()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "3"
            Else
                TextBox1.Text += "3"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "3"
            Else
                TextBox2.Text += "3"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 4.
    ''' </summary>
    Private Sub dofour()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "4"
            Else
                TextBox1.Text += "4"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "4"
            Else
                TextBox2.Text += "4"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 5.
    ''' </summary>
    Private Sub dofive()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "5"
            Else
                TextBox1.Text += "5"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "5"
            Else
                TextBox2.Text += "5"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 6.
    ''' </summary>
    Private Sub dosix()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "6"
            Else
                TextBox1.Text += "6"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "6"
            Else
                TextBox2.Text += "6"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 7.
    ''' </summary>
    Private Sub doseven()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "7"
            Else
                TextBox1.Text += "7"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "7"
            Else
                TextBox2.Text += "7"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 8.
    ''' </summary>
    Private Sub doeight()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "8"
            Else
                TextBox1.Text += "8"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "8"
            Else
                TextBox2.Text += "8"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 9.
    ''' </summary>
    Private Sub donine()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            If TextBox1.Text = "0" Then
                TextBox1.Text = "9"
            Else
                TextBox1.Text += "9"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "9"
            Else
                TextBox2.Text += "9"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as doone, for the digit 0, where the lone-zero case has a different effect.
    ''' </summary>
    Private Sub dozero()
        If My.Settings.eq Then
            My.Settings.eq = False
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val1 = 0
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            ' Replacing "0" with "0" keeps the box at one zero, so pressing zero on "0" never
            ' gives "00". An empty box becomes "0", and "5" becomes "50".
            If TextBox1.Text = "0" Then
                TextBox1.Text = "0"
            Else
                TextBox1.Text += "0"
            End If
        ElseIf My.Settings.lbl2 Then
            If TextBox2.Text = "0" Then
                TextBox2.Text = "0"
            Else
                TextBox2.Text += "0"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Decimal point entry. Unlike the digits, pressing it after "=" carries the last result into
    ''' the first operand instead of clearing it, so the user can keep typing after the result. A
    ''' result that is no number, such as "MATH ERROR", is carried as 0.
    ''' </summary>
    Private Sub docomma()
        ' The point still goes to whichever box lbl1 or lbl2 selects, because this block leaves
        ' those flags as they are. For example, a result of "4" gives TextBox1 "4" and then "4."
        ' if lbl1 is set. A result of "12.5" already contains a point, so nothing more is added.
        If My.Settings.eq Then
            My.Settings.eq = False
            My.Settings.val1 = Val(TextBox3.Text)
            TextBox1.Text = Val(TextBox3.Text)
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        If My.Settings.lbl1 Then
            ' Only one separator is allowed per operand, and a "," blocks a second one too. The
            ' separator added is always ".", which is the only decimal point Val reads.
            If Not TextBox1.Text.Contains(",") And Not TextBox1.Text.Contains(".") Then
                ' An empty operand gets a leading zero, so pressing the point first shows "0."
                ' rather than ".".
                If TextBox1.Text = "" Then
                    TextBox1.Text = "0"
                End If
                TextBox1.Text += "."
            End If
        ElseIf My.Settings.lbl2 Then
            If Not TextBox2.Text.Contains(",") And Not TextBox2.Text.Contains(".") Then
                If TextBox2.Text = "" Then
                    TextBox2.Text = "0"
                End If
                TextBox2.Text += "."
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keypad mapping: Button1 to Button9 type 1 to 9, Button10 types 0, Button11 adds the point,
    ''' Button12 calls doeq, Button13 to Button16 call the four operators, and Button17 to Button21
    ''' call the routines named in them.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        doone()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button2.Click
        dotwo()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button3.Click
        dothree()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button4.Click
        dofour()
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button5.Click
        dofive()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button6.Click
        dosix()
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button7.Click
        doseven()
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button8.Click
        doeight()
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Button9.Click
        donine()
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles Button10.Click
        dozero()
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles Button11.Click
        docomma()
    End Sub
    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
        doplus()
    End Sub
    Private Sub Button14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button14.Click
        dominus()
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        doby()
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles Button16.Click
        dodiv()
    End Sub 'Button16_Click
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        doeq()
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        c()
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ce()
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        mems()
    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        meml()
    End Sub
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        memc()
    End Sub
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        About.ShowDialog()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets res from the form height: 390 gives False and 640 gives True. Any other height, such as
    ''' one in the middle of a resize, leaves res unchanged.
    ''' </summary>
    Private Sub TmrLog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrLog.Tick
        If Me.Height = 390 Then
            res = False
        ElseIf Me.Height = 640 Then
            res = True
        End If
    End Sub
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        shlog()
    End Sub
    Private Sub ShowHideLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowHideLogToolStripMenuItem.Click
        shlog()
    End Sub
    ''' <summary>
    ''' Empties the log box and sets saved to True. doplus sets saved back to False whenever it
    ''' appends a line.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox4.Text = ""
        saved = True
    End Sub
    ''' <summary>
    ''' Reacts only while TextBox1 is the entry target, so text set into it by other routines while
    ''' lbl2 is active does not change the keypad. At 27 characters the eleven entry buttons (digits
    ''' and point) stay enabled; the 28th character disables them all. Removing characters
    ''' re-enables them on the next change.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If My.Settings.lbl1 Then
            If TextBox1.TextLength < 28 Then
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
            End If
            If TextBox1.TextLength >= 28 Then
                Button1.Enabled = False
                Button2.Enabled = False
                Button3.Enabled = False
                Button4.Enabled = False
                Button5.Enabled = False
                Button6.Enabled = False
                Button7.Enabled = False
                Button8.Enabled = False
                Button9.Enabled = False
                Button10.Enabled = False
                Button11.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same 28-character limit for TextBox2, applied only while lbl2 is active. Both handlers
    ''' toggle the same eleven buttons, so the limit follows whichever operand is being typed.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If My.Settings.lbl2 Then
            If TextBox2.TextLength < 28 Then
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
            End If
            If TextBox2.TextLength >= 28 Then
                Button1.Enabled = False
                Button2.Enabled = False
                Button3.Enabled = False
                Button4.Enabled = False
                Button5.Enabled = False
                Button6.Enabled = False
                Button7.Enabled = False
                Button8.Enabled = False
                Button9.Enabled = False
                Button10.Enabled = False
                Button11.Enabled = False
            End If
        End If
    End Sub
    Private Sub ClearLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLogToolStripMenuItem.Click
        TextBox4.Text = ""
        saved = True
    End Sub
    ''' <summary>
    ''' End stops the process at once without raising the form's closing events, unlike Me.Close in
    ''' ExitToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub
    ''' <summary>
    ''' The menu items call the same routines as the keypad buttons, so both paths share the
    ''' My.Settings state and the box contents.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        doplus()
    End Sub
    Private Sub LToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dominus()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        doby()
    End Sub
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dodiv()
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        doeq()
    End Sub
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        c()
    End Sub
    Private Sub ClearAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ce()
    End Sub
    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        shlog()
    End Sub
    Private Sub SavememoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mems()
    End Sub
    Private Sub LoadmemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        meml()
    End Sub
    Private Sub ClearmemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        memc()
    End Sub
    Private Sub ΠToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pi1()
    End Sub
    Private Sub Π6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pi6()
    End Sub
    Private Sub Π4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pi4()
    End Sub
    Private Sub Π3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pi3()
    End Sub
    Private Sub Π2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pi2()
    End Sub
    Private Sub TanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dotan()
    End Sub
    Private Sub SinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dosin()
    End Sub
    Private Sub CosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        docos()
    End Sub
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dop2()
    End Sub
    Private Sub SquareRootToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dosrt()
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        changesign()
    End Sub
    ''' <summary>
    ''' Starts an addition. If a second operand is already typed, doplus first completes the pending
    ''' operation shown in sym, which allows chains such as 2 + 3 + 4. Otherwise it takes a shown
    ''' result or the current first operand, and then switches entry to TextBox2 with "+" as the
    ''' operator.
    ''' </summary>
    Private Sub doplus()
        ' Because of ElseIf, at most one box is reset per call: if TextBox1 holds "Infinity", it
        ' becomes "0" and TextBox2 is not checked this time.
        If TextBox1.Text.Contains("Infinity") Then
            TextBox1.Text = "0"
        ElseIf TextBox2.Text.Contains("Infinity") Then
            TextBox2.Text = "0"
        End If
        ' A pending operation runs only while the second operand is being entered and is not
        ' empty. Pressing "+" twice in a row therefore just keeps "+" as the operator.
        If My.Settings.lbl2 And TextBox2.Text <> "" Then
            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = Val(TextBox2.Text)
            ' The first operand is saved before TextBox1 is overwritten so that the log line can
            ' show it. For example, "7 - 3" stores result = 7, then TextBox1 becomes "4" and the
            ' log reads "7 - 3 = 4".
            result = (My.Settings.val1)
            If sym.Text = "+" Then
                ' The Double result is turned into text using the current culture, which
                ' calculator_Load sets to the invariant one, when it is put into the box.
                TextBox1.Text = My.Settings.val1 + My.Settings.val2
            ElseIf sym.Text = "-" Then
                TextBox1.Text = My.Settings.val1 - My.Settings.val2
            ElseIf sym.Text = "x" Then
                TextBox1.Text = My.Settings.val1 * My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 <> 0 Then
                TextBox1.Text = My.Settings.val1 / My.Settings.val2
            ElseIf sym.Text = "/" And My.Settings.val2 = 0 Then
                ' The message appears only for the three listed languages. For any other value,
                ' the Exit Sub after this block still returns, so the operands, the operator and
                ' lbl2 stay unchanged either way and the user can change the divisor.
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot divide by zero!", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Division par zéro impossible!", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke dele med null!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Exit Sub
            End If
            ' A negative second operand is put in brackets in the log. For example, 7 - (-2) = 9
            ' rather than 7 - -2 = 9. Each entry ends with CR LF so every calculation takes its
            ' own line.
            If Val(TextBox2.Text) < 0 Then
                TextBox4.Text += result & " " & sym.Text & " (" & TextBox2.Text & ") = " & TextBox1.Text & Chr(13) & Chr(10)
            Else
                TextBox4.Text += result & " " & sym.Text & " " & TextBox2.Text & " = " & TextBox1.Text & Chr(13) & Chr(10)
            End If
            saved = False
            ' The new first operand is read back from the text of TextBox1, so it matches the
            ' value on screen. TextBox2 and TextBox3 are emptied ready for the next operand.
            My.Settings.val1 = Val(TextBox1.Text)
            My.Settings.val2 = Nothing
            TextBox2.Text = ""
            TextBox3.Text = ""
        End If
        ' Right after "=", the shown result becomes the first operand so that addition continues
        ' from it. "MATH ERROR" has no usable value, so it is carried as 0 instead.
        If My.Settings.eq Then
            My.Settings.eq = False
            If (TextBox3.Text <> "MATH ERROR") Then
                TextBox1.Text = TextBox3.Text
                My.Settings.val1 = Val(TextBox3.Text)
            ElseIf TextBox3.Text = "MATH ERROR" Then
                TextBox1.Text = "0"
                My.Settings.val1 = 0
            End If
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.val2 = 0
            sym.Text = ""
        End If
        My.Settings.lbl1 = False
        My.Settings.lbl2 = True
        sym.Text = ("+")
        ' An empty first operand counts as 0, so pressing "+" on a cleared display shows "0 +" and
        ' stores val1 = 0.
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
        My.Settings.val1 = Val(TextBox1.Text)
        ' The entry buttons are re-enabled because the new operand starts empty, even if the
        ' 28-character limit had disabled them while the previous operand was being typed.
        ' Button20 is enabled here as well.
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
    End Sub
End Class
End Namespace
