' Handles editing and the side panels of the calculator form: Backspace-style deletion of the
' active operand, keyboard shortcuts, the collapsible log and variable panels, and the variable
' list. Many thin menu and toolbar handlers forward to the same shared routines. Operand state
' lives in My.Settings: lbl1 or lbl2 marks whether TextBox1 or TextBox2 is being typed, val1 and
' val2 hold their numbers, and eq marks that TextBox3 shows a result. del, ListBox1_DoubleClick
' and the add routines read and change these flags, so they must stay consistent with what the
' text boxes show. shvar and shlog animate the form to fixed sizes, and calculator_KeyDown runs
' the letter shortcuts only when the width equals one of the two shvar sizes.
Imports System.Math
Namespace ZalvaTix
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the last character of the active operand, like Backspace. With eq False it works on
    ''' whichever box lbl1 or lbl2 marks. With eq True it first turns the shown result into a fresh
    ''' first operand and then trims that. A trimmed box never stays empty: it falls back to "0" and
    ''' its stored value to 0. Example: TextBox1 "125" becomes "12", while "5" becomes "" and then
    ''' "0" with val1 = 0.
    ''' </summary>
    Private Sub del()
        If My.Settings.eq = False Then
            ' If the first operand is empty, there is nothing to delete, so an error box is shown.
            If My.Settings.lbl1 = True And TextBox1.Text = "" Then

                ' Messages are shown only for the three language names tested, so any other
                ' Language value shows nothing.
                If My.Settings.Language = "English" Then
                    MsgBox("No characters to delete!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Plus de caractère à supprimer!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Ingen tall å slette!", MsgBoxStyle.Critical)
                End If
            Else
                ' Backspace on a second operand that is already "0" removes the operator instead.
                ' The second box and val2 are cleared, sym is emptied, and typing moves back to
                ' the first operand.
                If My.Settings.lbl2 = True And TextBox2.Text = "0" Then
                    TextBox2.Text = ""
                    My.Settings.val2 = 0
                    My.Settings.lbl1 = True
                    My.Settings.lbl2 = False
                    sym.Text = ""
                Else
                    ' A first operand of "0" is the floor that the trims below reset to, so there
                    ' is nothing left to remove.
                    If My.Settings.lbl1 = True And TextBox1.Text = "0" Then
                        If My.Settings.Language = "English" Then
                            MsgBox("No characters to delete!", MsgBoxStyle.Critical)
                        ElseIf My.Settings.Language = "French" Then
                            MsgBox("Plus de caractère à supprimer!", MsgBoxStyle.Critical)
                        ElseIf My.Settings.Language = "Norsk" Then
                            MsgBox("Ingen tall å slette!", MsgBoxStyle.Critical)
                        End If
                    Else
                        ' The Len checks keep Mid's length argument at zero or more. A
                        ' one-character box becomes empty here and is reset just below.
                        If My.Settings.lbl1 = True And Len(TextBox1.Text) >= 1 Then
                            TextBox1.Text = Mid(TextBox1.Text, 1, Len(TextBox1.Text) - 1)
                        End If
                        If My.Settings.lbl2 = True And Len(TextBox2.Text) >= 1 Then
                            TextBox2.Text = Mid(TextBox2.Text, 1, Len(TextBox2.Text) - 1)
                        End If
                        ' These resets run after the trims, so a box trimmed down to nothing shows
                        ' "0" instead of staying blank.
                        If My.Settings.lbl1 = True And Len(TextBox1.Text) = 0 Then
                            TextBox1.Text = "0"
                            My.Settings.val1 = 0
                        End If
                        If My.Settings.lbl2 = True And Len(TextBox2.Text) = 0 Then
                            TextBox2.Text = "0"
                            My.Settings.val2 = 0
                        End If
                    End If
                End If
            End If
        ElseIf My.Settings.eq = True Then
            ' After a result, deleting starts a new calculation from it. The result becomes the
            ' first operand and val1 is parsed from it with Val. The second operand, operator and
            ' result are cleared before the trim. Example: result "42" becomes TextBox1 "42" and
            ' then "4".
            TextBox1.Text = TextBox3.Text
            My.Settings.val1 = Val(TextBox1.Text)
            sym.Text = ""
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
            My.Settings.eq = False
            ' An empty result text leaves TextBox1 empty, so there is nothing to trim and the
            ' message is shown.
            If TextBox1.Text = "" Then
                If My.Settings.Language = "English" Then
                    MsgBox("No characters to delete!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Plus de caractère à supprimer!", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Ingen tall å slette!", MsgBoxStyle.Critical)
                End If
            Else
                If TextBox1.Text = "0" Then
                    If My.Settings.Language = "English" Then
                        MsgBox("No characters to delete!", MsgBoxStyle.Critical)
                    ElseIf My.Settings.Language = "French" Then
                        MsgBox("Plus de caractère à supprimer!", MsgBoxStyle.Critical)
                    ElseIf My.Settings.Language = "Norsk" Then
                        MsgBox("Ingen tall å slette!", MsgBoxStyle.Critical)
                    End If
                Else
                    If Len(TextBox1.Text) >= 1 Then
                        TextBox1.Text = Mid(TextBox1.Text, 1, Len(TextBox1.Text) - 1)
                    End If
                    If Len(TextBox1.Text) = 0 Then
                        TextBox1.Text = "0"
                        My.Settings.val1 = 0
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        del()
    End Sub
    ''' <summary>
    ''' Listens on the form and on nearly every control, so shortcuts work whichever control has
    ''' focus. With My.Settings.Shortcuts off, only the H key is acted on.
    ''' </summary>
    Private Sub calculator_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, TextBox1.KeyDown, TextBox2.KeyDown, Button1.KeyDown, Button2.KeyDown, Button3.KeyDown, Button4.KeyDown, Button5.KeyDown, Button6.KeyDown, Button7.KeyDown, Button8.KeyDown, Button9.KeyDown, Button10.KeyDown, Button11.KeyDown, Button12.KeyDown, Button13.KeyDown, Button14.KeyDown, Button15.KeyDown, Button16.KeyDown, TextBox3.KeyDown, Button17.KeyDown, Button18.KeyDown, Button19.KeyDown, Button20.KeyDown, Button21.KeyDown, Button23.KeyDown, ClearLog.KeyDown, TextBox4.KeyDown, Button22.KeyDown, Button24.KeyDown, Button25.KeyDown, Button26.KeyDown, Button27.KeyDown, Button28.KeyDown, Button29.KeyDown, Button30.KeyDown, Button31.KeyDown, Button32.KeyDown, Button33.KeyDown, TextBox5.KeyDown, Button34.KeyDown, ListBox1.KeyDown, Button36.KeyDown, Button35.KeyDown, Button37.KeyDown, Button40.KeyDown, Button39.KeyDown, Button38.KeyDown, Button41.KeyDown, ToolStrip1.KeyDown
        If My.Settings.Shortcuts = True Then

            ' F1 is checked on its own, outside the ElseIf chain below, which picks at most one
            ' action per key.
            If e.KeyValue = Keys.F1 Then
                Help.ShowDialog()
            End If

            If e.KeyValue = Keys.Back Then
                ' Backspace runs the same del that the delete buttons and menu items use.
                del()

            ElseIf e.KeyValue = Keys.V And Me.Width = 580 Or e.KeyCode = Keys.V And Me.Width = 865 Then
                shvar()

            ElseIf e.KeyValue = Keys.Divide Then
                ' Divide, Subtract, Add and Multiply are the numeric keypad keys, not the main-row
                ' characters.
                dodiv()

            ElseIf e.KeyValue = Keys.Subtract Then
                dominus()
            ElseIf e.KeyValue = Keys.Add Then
                doplus()
            ElseIf e.KeyValue = Keys.Multiply Then
                doby()
            ElseIf e.KeyValue = Keys.C And Me.Width = 580 Or e.KeyCode = Keys.C And Me.Width = 865 Then
                docos()
            ElseIf e.KeyValue = Keys.S And Me.Width = 580 Or e.KeyCode = Keys.S And Me.Width = 865 Then
                dosin()
            ElseIf e.KeyValue = Keys.T And Me.Width = 580 Or e.KeyCode = Keys.T And Me.Width = 865 Then
                dotan()
            ElseIf e.KeyValue = Keys.End Then
                ' End computes the result through doeq, and Insert flips the sign through
                ' changesign.
                doeq()
            ElseIf e.KeyValue = Keys.Insert Then
                changesign()
            ElseIf e.KeyValue = Keys.L And Me.Width = 580 Or e.KeyCode = Keys.L And Me.Width = 865 Then
                shlog()
            End If
        End If
        ' H is tested outside the Shortcuts check, so it relabels three buttons with hyperbolic
        ' names even when shortcuts are off. Only the captions change here.
        If e.KeyValue = Keys.H Then
            Button22.Text = "Tanh"
            Button25.Text = "Cosh"
            Button24.Text = "Sinh"
        End If
    End Sub

    Private Sub CopyAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAllToolStripMenuItem.Click
        ' Same steps as copyalltool_Click: the clipboard is emptied first, then filled only if the
        ' log has text.
        Clipboard.Clear()
        If TextBox4.Text <> "" Then Clipboard.SetText(TextBox4.Text)
    End Sub
    ''' <summary>
    ''' Animates the form height in 5-pixel steps between 390 (log hidden) and 640 (log shown). It
    ''' sets Button23's arrows to show which way the next toggle goes. The direction is chosen by
    ''' res, which this routine reads but does not set. The loops stop only on an exact match, so
    ''' they rely on the current height differing from the target by a multiple of 5.
    ''' </summary>
    Private Sub shlog()
        If res = True Then
            While Me.Height <> 390
                Me.Height = Me.Height - 5
            End While
            Button23.Text = "vvv"
        ElseIf res = False Then
            'show log
            While Me.Height <> 640
                Me.Height = Me.Height + 5
            End While
            Button23.Text = "^^^"
        End If
    End Sub

    Private Sub OptionsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Options.ShowDialog()
    End Sub
    'variables
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' Opens the Var form modally, so the calculator waits until it closes.
        Var.ShowDialog()
    End Sub
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' Unlike vardel_Click and DeleteSelectedToolStripMenuItem_Click, this path checks for a
        ' selection and shows a message when none is made.
        If ListBox1.SelectedItem Is Nothing Then
            If My.Settings.Language = "English" Then
                MsgBox("No value found")
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Valeur non trouvée")
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Ingen verdi funnet")
            End If
        Else
            ListBox1.Items.Remove(ListBox1.SelectedItem)

        End If
    End Sub
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        clr()
    End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        addfrst()
    End Sub
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        addsec()
    End Sub
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        addres()
    End Sub
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        shvar()
    End Sub
    ''' <summary>
    ''' Also forwards to del, so the delete button, menu items and Backspace all share one
    ''' behaviour.
    ''' </summary>
    Private Sub Button34_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        del()
    End Sub
    ''' <summary>
    ''' Loads the chosen variable into whichever operand is being typed. SelectedItem is an Object
    ''' and is turned into text by the assignment to Text.
    ''' </summary>
    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If My.Settings.lbl1 = True Then
            TextBox1.Text = ListBox1.SelectedItem
        End If
        If My.Settings.lbl2 = True Then
            TextBox2.Text = ListBox1.SelectedItem
        End If
        ' This check runs after the lbl tests. When a result is shown, the value becomes the first
        ' operand, and the second operand, result and operator are cleared, overriding anything
        ' the lbl2 branch just wrote.
        If My.Settings.eq = True Then
            TextBox1.Text = ListBox1.SelectedItem
            My.Settings.val2 = 0
            TextBox2.Text = ""
            TextBox3.Text = ""
            sym.Text = ""
            My.Settings.eq = False
        End If
    End Sub
    Private Sub VariablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        shvar()
    End Sub
    ''' <summary>
    ''' Toggles the variable panel by widening the form to 865 or narrowing it to 580 in 5-pixel
    ''' steps, with varon recording the current state. The log group, log box and ClearLog are
    ''' resized before the animation so they fit the target width: 842 or 830 inside 865, and 559 or
    ''' 547 inside 580. Like shlog, the loops need the width to differ from the target by a multiple
    ''' of 5. calculator_KeyDown depends on these exact widths.
    ''' </summary>
    Private Sub shvar()
        If varon = True Then
            GroupBox6.Width = 559
            TextBox4.Width = 547
            ClearLog.Width = 547

            varon = False

            While Me.Width <> 580
                Me.Width = Me.Width - 5
            End While
            ' The arrows point the way the next click will move the panel edge.
            Button41.Text = ">>>>>>>>>>>>"
        ElseIf varon = False Then
            GroupBox6.Width = 842
            TextBox4.Width = 830
            ClearLog.Width = 830
            varon = True

            While Me.Width <> 865
                Me.Width = Me.Width + 5
            End While
            Button41.Text = "<<<<<<<<<<<<"
        End If
    End Sub
    ''' <summary>
    ''' Adds the result text from TextBox3 to the variable list. An empty result shows a message. A
    ''' value already in the list is added again only if the user answers Yes, so the list can hold
    ''' repeats. Contains compares whole strings, so "12" and "12.0" count as different and the
    ''' second is added without asking.
    ''' </summary>
    Private Sub addres()
        If TextBox3.Text = "" Then
            If My.Settings.Language = "English" Then
                MsgBox("No value found")
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Valeur non trouvée")
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Ingen verdi funnet")
            End If
        Else
            If ListBox1.Items.Contains(TextBox3.Text) Then
                If My.Settings.Language = "English" Then
                    ' If Language matches none of the three names, no question is asked and the
                    ' duplicate is not added.
                    If MsgBox("Value already entered." & vbCrLf & "Would like to re-enter it", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox3.Text)
                    End If
                ElseIf My.Settings.Language = "French" Then
                    If MsgBox("Valeur déjà ajoutée." & vbCrLf & "Voulez-vous l'ajouter comme même?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox3.Text)
                    End If
                ElseIf My.Settings.Language = "Norsk" Then
                    If MsgBox("Verdi allerede skrevet." & vbCrLf & "Vil du skrive det på nytt?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox3.Text)
                    End If
                End If
            Else
                ListBox1.Items.Add(TextBox3.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as addres, reading the second operand from TextBox2.
    ''' </summary>
    Private Sub addsec()
        If TextBox2.Text = "" Then
            If My.Settings.Language = "English" Then
                MsgBox("No value found")
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Valeur non trouvée")
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Ingen verdi funnet")
            End If
        Else
            If ListBox1.Items.Contains(TextBox2.Text) Then
                If My.Settings.Language = "English" Then
                    If MsgBox("Value already entered." & vbCrLf & "Would like to re-enter it", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox2.Text)
                    End If
                ElseIf My.Settings.Language = "French" Then
                    If MsgBox("Valeur déjà ajoutée." & vbCrLf & "Voulez-vous l'ajouter comme même?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox2.Text)
                    End If
                ElseIf My.Settings.Language = "Norsk" Then
                    If MsgBox("Verdi allerede skrevet." & vbCrLf & "Vil du skrive det på nytt?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox2.Text)
                    End If
                End If
            Else
                ListBox1.Items.Add(TextBox2.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow for the first operand in TextBox1. Because del resets this box to "0" rather than
    ''' leaving it empty, "0" passes the empty check and can be stored.
    ''' </summary>
    Private Sub addfrst()
        If TextBox1.Text = "" Then
            If My.Settings.Language = "English" Then
                MsgBox("No value found")
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Valeur non trouvée")
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Ingen verdi funnet")
            End If
        Else
            If ListBox1.Items.Contains(TextBox1.Text) Then
                If My.Settings.Language = "English" Then
                    If MsgBox("Value already entered." & vbCrLf & "Would like to re-enter it", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox1.Text)
                    End If
                ElseIf My.Settings.Language = "French" Then
                    If MsgBox("Valeur déjà ajoutée." & vbCrLf & "Voulez-vous l'ajouter comme même?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox1.Text)
                    End If
                ElseIf My.Settings.Language = "Norsk" Then
                    If MsgBox("Verdi allerede skrevet." & vbCrLf & "Vil du skrive det på nytt?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ListBox1.Items.Add(TextBox1.Text)
                    End If
                End If
            Else
                ListBox1.Items.Add(TextBox1.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empties the whole variable list without asking. Button37 and the clear menu item both call
    ''' it.
    ''' </summary>
    Private Sub clr()
        ListBox1.Items.Clear()
    End Sub
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Var.ShowDialog()
    End Sub

    Private Sub AddFirstValueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        addfrst()
    End Sub

    Private Sub AddSecondValueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        addsec()
    End Sub

    Private Sub AddResultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        addres()
    End Sub

    Private Sub DeleteSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub

    Private Sub ClearToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        clr()
    End Sub

    Private Sub UnitConverterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Unicon.Show()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without raising the form closing events.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'bye bye!
        End
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Process.Start with a web address hands it to the system's default handler, usually the
        ' browser.
        System.Diagnostics.Process.Start("http://www.youtube.com/examplechannel")
    End Sub

    Private Sub aboutbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutbutton.Click
        About.ShowDialog()
    End Sub

    Private Sub helpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpbut.Click
        Help.ShowDialog()
    End Sub

    ''' <summary>
    ''' The three memory buttons forward to mems, meml and memc.
    ''' </summary>
    Private Sub memsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memsave.Click
        mems()
    End Sub

    Private Sub memload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memload.Click
        meml()
    End Sub

    Private Sub memclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memclear.Click
        memc()
    End Sub

    Private Sub deletetool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletetool.Click
        del()
    End Sub

    Private Sub Ctool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ctool.Click
        c()
    End Sub

    Private Sub cetool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cetool.Click
        ce()
    End Sub

    ''' <summary>
    ''' Each pi toolbar button forwards to its own matching routine.
    ''' </summary>
    Private Sub pitool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pitool.Click
        pi1()
    End Sub

    Private Sub pi2tool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pi2tool.Click
        pi2()
    End Sub

    Private Sub pi3tool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pi3tool.Click
        pi3()
    End Sub

    Private Sub pi4tool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pi4tool.Click
        pi4()
    End Sub

    Private Sub pi6tool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pi6tool.Click
        pi6()
    End Sub

    ''' <summary>
    ''' The trig menu items reuse the routines the S, C and T shortcuts call, so both paths behave
    ''' the same.
    ''' </summary>
    Private Sub sine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sine.Click
        dosin()
    End Sub

    Private Sub cosine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cosine.Click
        docos()
    End Sub

    Private Sub tangent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tangent.Click
        dotan()
    End Sub

    ''' <summary>
    ''' The operator menu items reuse the routines behind the keypad shortcuts.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        doplus()
    End Sub

    Private Sub MinusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinusToolStripMenuItem.Click
        dominus()
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        doby()
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        dodiv()
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        doeq()
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        changesign()
    End Sub

    Private Sub XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem.Click
        dop2()
    End Sub

    Private Sub XToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XToolStripMenuItem1.Click
        dosrt()
    End Sub
    Private Sub shvarmenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shvarmenu.Click
        shvar()
    End Sub

    Private Sub addtool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addtool.Click
        Var.ShowDialog()
    End Sub

    Private Sub addftool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addftool.Click
        addfrst()
    End Sub

    Private Sub addstool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addstool.Click
        addsec()
    End Sub

    Private Sub addrtool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addrtool.Click
        addres()
    End Sub

    ''' <summary>
    ''' Removes the selected variable without the no-selection message that Button36_Click shows.
    ''' </summary>
    Private Sub vardel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vardel.Click
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub

    Private Sub varclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles varclear.Click
        ' Same effect as clr, written inline.
        ListBox1.Items.Clear()
    End Sub

    Private Sub shlogtool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shlogtool.Click
        shlog()
    End Sub

    Private Sub clearlogtool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearlogtool.Click
        TextBox4.Text = ""
        saved = True
    End Sub

    Private Sub copyalltool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyalltool.Click
        ' The clipboard is emptied first, so it holds only the log text afterwards. SetText refuses
        ' an empty text, so an empty log leaves the clipboard empty.
        Clipboard.Clear()
        If TextBox4.Text <> "" Then Clipboard.SetText(TextBox4.Text)
    End Sub

    Private Sub uniconbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uniconbutton.Click
        ' Unicon is opened with Show, not ShowDialog, so it stays usable alongside the calculator,
        ' unlike Options, Help, About and Var.
        Unicon.Show()
    End Sub

    Private Sub optionbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optionbut.Click
        Options.ShowDialog()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        save()
    End Sub


End Class
End Namespace
