' Keeps a five-slot recent-files list for the calculator form and maps keyboard shortcuts to
' calculator actions. The list has no storage of its own: the Text of the five menu items holds
' it, running from EmptyToolStripMenuItem (newest) to EmptyToolStripMenuItem4, and a localized
' placeholder marks an unused slot. addentry pushes OpenFileDialog1's file name onto the top.
' Clicking a slot loads that file into TextBox4 and moves the slot to the top. The tmrRECENT timer
' drops entries whose files are gone and keeps each slot's visibility and the window title in
' step. The saved and log fields and the Language setting are shared by all of these handlers.
Namespace ZalvaTix
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the file named by the fourth slot into TextBox4, then moves that slot to the top of
    ''' the list. The move comes after the Try, so it runs whether or not the read succeeded.
    ''' </summary>
    Private Sub EmptyToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles EmptyToolStripMenuItem3.Click
        Try

            ' The save prompt appears only when SaveLog is on and the current log is unsaved. A No
            ' answer, or a Language value other than the three handled, skips saving, and the file
            ' still replaces the log.
            If My.Settings.SaveLog = True Then
                If saved = False Then
                    If My.Settings.Language = "English" Then
                        ' The three language blocks are separate If statements, but Language holds
                        ' a single value, so at most one prompt is shown.
                        Select Case MsgBox("Would you like to save your log?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                        End Select
                    End If
                    If My.Settings.Language = "French" Then
                        Select Case MsgBox("Voulez-vous enregistrer votre historique?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                        End Select
                    End If
                    If My.Settings.Language = "Norsk" Then
                        Select Case MsgBox("Vil du lagre din logg?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                        End Select
                    End If
                End If
                ' ReadAllText throws when the path is missing or locked. That jumps to the Catch
                ' and leaves TextBox4, log and saved as they were.
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem3.Text)
                ' log mirrors the loaded text. Setting saved lets the next timer tick drop the
                ' "(*)" marker from the title.
                log = TextBox4.Text
                saved = True
            Else TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem3.Text)
                log = TextBox4.Text
                saved = True
            End If
        Catch ex As Exception
            ' Any exception from the prompt, from save or from the read lands here. With an
            ' unrecognized language no message is shown.
            If My.Settings.Language = "English" Then MsgBox("File not found or currently in use", MsgBoxStyle.Critical)
            If My.Settings.Language = "French" Then MsgBox("Fichier introuvable ou en cours d'utilisation", MsgBoxStyle.Critical)
            If My.Settings.Language = "Norsk" Then MsgBox("Fil ikke funnet eller er i bruk", MsgBoxStyle.Critical)
        End Try
        ' Moves the clicked path to slot 0 and shifts slots 0 to 2 down by one; slot 4 is
        ' untouched. Example: [A, B, C, D, E] becomes [D, A, B, C, E]. path and selpath both end
        ' up holding the clicked entry's text.
        path = EmptyToolStripMenuItem3.Text
        EmptyToolStripMenuItem3.Text = EmptyToolStripMenuItem2.Text
        EmptyToolStripMenuItem2.Text = EmptyToolStripMenuItem1.Text
        EmptyToolStripMenuItem1.Text = EmptyToolStripMenuItem.Text
        EmptyToolStripMenuItem.Text = path
        selpath = path
    End Sub

    ''' <summary>
    ''' Same flow as the fourth-slot handler, but for the last slot, so the rotation involves all
    ''' five entries.
    ''' </summary>
    Private Sub EmptyToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles EmptyToolStripMenuItem4.Click
        Try
            If My.Settings.SaveLog = True Then
                If saved = False Then
                    If My.Settings.Language = "English" Then
                        Select Case MsgBox("Would you like to save your log?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                        End Select
                    End If
                    If My.Settings.Language = "French" Then
                        Select Case MsgBox("Voulez-vous enregistrer votre historique?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                        End Select
                    End If
                    If My.Settings.Language = "Norsk" Then
                        Select Case MsgBox("Vil du lagre din logg?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                        End Select
                    End If
                End If
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem4.Text)
                log = TextBox4.Text
                saved = True
            Else
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem4.Text)
                log = TextBox4.Text
                saved = True
            End If
        Catch ex As Exception
            If My.Settings.Language = "English" Then MsgBox("File not found or currently in use", MsgBoxStyle.Critical)
            If My.Settings.Language = "French" Then MsgBox("Fichier introuvable ou en cours d'utilisation", MsgBoxStyle.Critical)
            If My.Settings.Language = "Norsk" Then MsgBox("Fil ikke funnet eller er i bruk", MsgBoxStyle.Critical)
        End Try
        ' Full rotation: [A, B, C, D, E] becomes [E, A, B, C, D], so no entry drops out.
        path = EmptyToolStripMenuItem4.Text
        EmptyToolStripMenuItem4.Text = EmptyToolStripMenuItem3.Text
        EmptyToolStripMenuItem3.Text = EmptyToolStripMenuItem2.Text
        EmptyToolStripMenuItem2.Text = EmptyToolStripMenuItem1.Text
        EmptyToolStripMenuItem1.Text = EmptyToolStripMenuItem.Text
        EmptyToolStripMenuItem.Text = path
        selpath = path
    End Sub
    ''' <summary>
    ''' Resets all five slots to the placeholder for the current language. Visible and Enabled are
    ''' not touched here; the next tmrRECENT tick hides or disables the slots. If Language matches
    ''' none of the three values, nothing changes.
    ''' </summary>
    Private Sub clearrecent_Click(sender As Object, e As EventArgs) Handles clearrecent.Click
        If My.Settings.Language = "English" Then
            EmptyToolStripMenuItem.Text = "(Empty)"
            EmptyToolStripMenuItem1.Text = "(Empty)"
            EmptyToolStripMenuItem2.Text = "(Empty)"
            EmptyToolStripMenuItem3.Text = "(Empty)"
            EmptyToolStripMenuItem4.Text = "(Empty)"
        End If
        If My.Settings.Language = "French" Then
            EmptyToolStripMenuItem.Text = "(Vide)"
            EmptyToolStripMenuItem1.Text = "(Vide)"
            EmptyToolStripMenuItem2.Text = "(Vide)"
            EmptyToolStripMenuItem3.Text = "(Vide)"
            EmptyToolStripMenuItem4.Text = "(Vide)"
        End If
        If My.Settings.Language = "Norsk" Then
            EmptyToolStripMenuItem.Text = "(Tom)"
            EmptyToolStripMenuItem1.Text = "(Tom)"
            EmptyToolStripMenuItem2.Text = "(Tom)"
            EmptyToolStripMenuItem3.Text = "(Tom)"
            EmptyToolStripMenuItem4.Text = "(Tom)"
        End If
    End Sub
    ''' <summary>
    ''' Pushes OpenFileDialog1.FileName into slot 0 unless some slot already contains it, and the
    ''' last slot's old value drops off. Example: [A, B, C, D, E] with new name F becomes [F, A, B,
    ''' C, D]. A name that is already present leaves the order unchanged and is not moved to the
    ''' top.
    ''' </summary>
    Private Sub addentry()
        ' The test uses String.Contains on each slot's text rather than equality.
        If EmptyToolStripMenuItem4.Text.Contains(OpenFileDialog1.FileName) = False And EmptyToolStripMenuItem3.Text.Contains(OpenFileDialog1.FileName) = False And EmptyToolStripMenuItem2.Text.Contains(OpenFileDialog1.FileName) = False And EmptyToolStripMenuItem1.Text.Contains(OpenFileDialog1.FileName) = False And EmptyToolStripMenuItem.Text.Contains(OpenFileDialog1.FileName) = False Then
            EmptyToolStripMenuItem4.Text = EmptyToolStripMenuItem3.Text
            EmptyToolStripMenuItem3.Text = EmptyToolStripMenuItem2.Text
            EmptyToolStripMenuItem2.Text = EmptyToolStripMenuItem1.Text
            EmptyToolStripMenuItem1.Text = EmptyToolStripMenuItem.Text
            EmptyToolStripMenuItem.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' One handler is subscribed to the KeyUp event of the form and of every listed control, so H
    ''' takes effect whichever of them raised the event. Only H is acted on; other keys cause no
    ''' change here.
    ''' </summary>
    Private Sub calculator_KeyUp(sender As Object, e As KeyEventArgs) Handles _
        Me.KeyUp, TextBox1.KeyUp, TextBox2.KeyUp, _
        Button1.KeyUp, Button2.KeyUp, Button3.KeyUp, _
        Button4.KeyUp, Button5.KeyUp, Button6.KeyUp, _
        Button7.KeyUp, Button8.KeyUp, Button9.KeyUp, _
        Button10.KeyUp, Button11.KeyUp, Button12.KeyUp, _
        Button13.KeyUp, Button14.KeyUp, Button15.KeyUp, _
        Button16.KeyUp, TextBox3.KeyUp, Button17.KeyUp, _
        Button18.KeyUp, Button19.KeyUp, Button20.KeyUp, _
        Button21.KeyUp, Button23.KeyUp, ClearLog.KeyUp, _
        TextBox4.KeyUp, Button22.KeyUp, Button24.KeyUp, _
        Button25.KeyUp, Button26.KeyUp, Button27.KeyUp, _
        Button28.KeyUp, Button29.KeyUp, Button30.KeyUp, _
        Button31.KeyUp, Button32.KeyUp, Button33.KeyUp, _
        TextBox5.KeyUp, Button34.KeyUp, ListBox1.KeyUp, _
        Button36.KeyUp, Button35.KeyUp, Button37.KeyUp, _
        Button40.KeyUp, Button39.KeyUp, Button38.KeyUp, _
        Button41.KeyUp, ToolStrip1.KeyUp


        ' On H the trig buttons show full names. "Tangent" is set for every language, and the
        ' other two labels follow the language.
        If e.KeyValue = Keys.H Then
            Button22.Text = "Tangent"
            If My.Settings.Language = "English" Then
                Button25.Text = "Cosine"
                Button24.Text = "Sine"
            ElseIf My.Settings.Language = "French" Or My.Settings.Language = "Norsk" Then
                Button25.Text = "Cosinus"
                Button24.Text = "Sinus"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each tick first removes slots whose file no longer exists, then updates slot visibility and
    ''' the title. Placeholders in all three languages are recognized, so slots set under another
    ''' language are skipped rather than tested as paths.
    ''' </summary>
    Private Sub tmrRECENT_Tick(sender As Object, e As EventArgs) Handles tmrRECENT.Tick
        ' A missing file in slot 0 shifts slots 1 to 4 up and puts a placeholder in slot 4. Each
        ' slot is checked once per tick, top to bottom, so an entry shifted into a slot already
        ' passed waits for the next tick. Example: [A, B, C, D, E] with A and B both deleted
        ' becomes [B, C, D, E, placeholder] after this tick, and B is removed on the following
        ' tick.
        If Not EmptyToolStripMenuItem.Text = "(Empty)" And Not EmptyToolStripMenuItem.Text = "(Vide)" And Not EmptyToolStripMenuItem.Text = "(Tom)" Then
            If Not My.Computer.FileSystem.FileExists(EmptyToolStripMenuItem.Text) Then
                EmptyToolStripMenuItem.Text = EmptyToolStripMenuItem1.Text
                EmptyToolStripMenuItem1.Text = EmptyToolStripMenuItem2.Text
                EmptyToolStripMenuItem2.Text = EmptyToolStripMenuItem3.Text
                EmptyToolStripMenuItem3.Text = EmptyToolStripMenuItem4.Text
                If My.Settings.Language = "English" Then
                    EmptyToolStripMenuItem4.Text = "(Empty)"
                ElseIf My.Settings.Language = "French" Then
                    EmptyToolStripMenuItem4.Text = "(Vide)"
                ElseIf My.Settings.Language = "Norsk" Then
                    EmptyToolStripMenuItem4.Text = "(Tom)"
                End If
            End If
        End If
        ' Same removal for slot 1; only the slots below it shift up.
        If Not EmptyToolStripMenuItem1.Text = "(Empty)" And Not EmptyToolStripMenuItem1.Text = "(Vide)" And Not EmptyToolStripMenuItem1.Text = "(Tom)" Then
            If Not My.Computer.FileSystem.FileExists(EmptyToolStripMenuItem1.Text) Then
                EmptyToolStripMenuItem1.Text = EmptyToolStripMenuItem2.Text
                EmptyToolStripMenuItem2.Text = EmptyToolStripMenuItem3.Text
                EmptyToolStripMenuItem3.Text = EmptyToolStripMenuItem4.Text
                If My.Settings.Language = "English" Then
                    EmptyToolStripMenuItem4.Text = "(Empty)"
                ElseIf My.Settings.Language = "French" Then
                    EmptyToolStripMenuItem4.Text = "(Vide)"
                ElseIf My.Settings.Language = "Norsk" Then
                    EmptyToolStripMenuItem4.Text = "(Tom)"
                End If
            End If
        End If
        If Not EmptyToolStripMenuItem2.Text = "(Empty)" And Not EmptyToolStripMenuItem2.Text = "(Vide)" And Not EmptyToolStripMenuItem2.Text = "(Tom)" Then
            If Not My.Computer.FileSystem.FileExists(EmptyToolStripMenuItem2.Text) Then
                EmptyToolStripMenuItem2.Text = EmptyToolStripMenuItem3.Text
                EmptyToolStripMenuItem3.Text = EmptyToolStripMenuItem4.Text
                If My.Settings.Language = "English" Then
                    EmptyToolStripMenuItem4.Text = "(Empty)"
                ElseIf My.Settings.Language = "French" Then
                    EmptyToolStripMenuItem4.Text = "(Vide)"
                ElseIf My.Settings.Language = "Norsk" Then
                    EmptyToolStripMenuItem4.Text = "(Tom)"
                End If
            End If
        End If
        If Not EmptyToolStripMenuItem3.Text = "(Empty)" And Not EmptyToolStripMenuItem3.Text = "(Vide)" And Not EmptyToolStripMenuItem3.Text = "(Tom)" Then
            If Not My.Computer.FileSystem.FileExists(EmptyToolStripMenuItem3.Text) Then
                EmptyToolStripMenuItem3.Text = EmptyToolStripMenuItem4.Text
                If My.Settings.Language = "English" Then
                    EmptyToolStripMenuItem4.Text = "(Empty)"
                ElseIf My.Settings.Language = "French" Then
                    EmptyToolStripMenuItem4.Text = "(Vide)"
                ElseIf My.Settings.Language = "Norsk" Then
                    EmptyToolStripMenuItem4.Text = "(Tom)"
                End If
            End If
        End If
        ' The last slot has nothing below it, so a missing file just becomes the placeholder.
        If Not EmptyToolStripMenuItem4.Text = "(Empty)" And Not EmptyToolStripMenuItem4.Text = "(Vide)" And Not EmptyToolStripMenuItem4.Text = "(Tom)" Then
            If Not My.Computer.FileSystem.FileExists(EmptyToolStripMenuItem4.Text) Then
                If My.Settings.Language = "English" Then
                    EmptyToolStripMenuItem4.Text = "(Empty)"
                ElseIf My.Settings.Language = "French" Then
                    EmptyToolStripMenuItem4.Text = "(Vide)"
                ElseIf My.Settings.Language = "Norsk" Then
                    EmptyToolStripMenuItem4.Text = "(Tom)"
                End If
            End If
        End If
        ' Slot 0 is disabled rather than hidden when empty, so the recent menu always keeps one
        ' visible item. Slots 1 to 4 are hidden instead.
        If EmptyToolStripMenuItem.Text = "(Empty)" Or EmptyToolStripMenuItem.Text = "(Vide)" Or EmptyToolStripMenuItem.Text = "(Tom)" Then
            EmptyToolStripMenuItem.Enabled = False
        Else
            EmptyToolStripMenuItem.Enabled = True
        End If
        If EmptyToolStripMenuItem1.Text = "(Empty)" Or EmptyToolStripMenuItem1.Text = "(Vide)" Or EmptyToolStripMenuItem1.Text = "(Tom)" Then
            EmptyToolStripMenuItem1.Visible = False
        Else
            EmptyToolStripMenuItem1.Visible = True
        End If
        If EmptyToolStripMenuItem2.Text = "(Empty)" Or EmptyToolStripMenuItem2.Text = "(Vide)" Or EmptyToolStripMenuItem2.Text = "(Tom)" Then
            EmptyToolStripMenuItem2.Visible = False
        Else
            EmptyToolStripMenuItem2.Visible = True
        End If
        If EmptyToolStripMenuItem3.Text = "(Empty)" Or EmptyToolStripMenuItem3.Text = "(Vide)" Or EmptyToolStripMenuItem3.Text = "(Tom)" Then
            EmptyToolStripMenuItem3.Visible = False
        Else
            EmptyToolStripMenuItem3.Visible = True
        End If
        If EmptyToolStripMenuItem4.Text = "(Empty)" Or EmptyToolStripMenuItem4.Text = "(Vide)" Or EmptyToolStripMenuItem4.Text = "(Tom)" Then
            EmptyToolStripMenuItem4.Visible = False
        Else
            EmptyToolStripMenuItem4.Visible = True
        End If
        ' While the log is unsaved, "(*)" is appended after the version in the title. The title
        ' text depends on Language and is left as it was for any other value.
        If saved = False Then
            If My.Settings.Language = "English" Then Me.Text = ("ZalvaTix " & My.Settings.Version & "(*)")
            If My.Settings.Language = "French" Then Me.Text = ("Calculatrice ZenvaVel " & My.Settings.Version & "(*)")
            If My.Settings.Language = "Norsk" Then Me.Text = ("ZenvaVel Kalkulator " & My.Settings.Version & "(*)")
        ElseIf saved = True Then
            If My.Settings.Language = "English" Then Me.Text = ("ZalvaTix " & My.Settings.Version)
            If My.Settings.Language = "French" Then Me.Text = ("Calculatrice ZenvaVel " & My.Settings.Version)
            If My.Settings.Language = "Norsk" Then Me.Text = ("ZenvaVel Kalkulator " & My.Settings.Version)
        End If
    End Sub

    ''' <summary>
    ''' Saves through the same save routine that the slot handlers call from their prompts.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        save()
    End Sub
    ''' <summary>
    ''' Only opens the dialog; its result is not checked here.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveFileDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Handles keyboard entry of digits, the decimal point and equals, and is active only when the
    ''' Shortcuts setting is on. e.Handled is never set, so the key still reaches the control that
    ''' has focus.
    ''' </summary>
    Private Sub calculator_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
        Me.KeyPress, TextBox1.KeyPress, TextBox2.KeyPress, _
        Button1.KeyPress, Button2.KeyPress, Button3.KeyPress, _
        Button4.KeyPress, Button5.KeyPress, Button6.KeyPress, _
        Button7.KeyPress, Button8.KeyPress, Button9.KeyPress, _
        Button10.KeyPress, Button11.KeyPress, Button12.KeyPress, _
        Button13.KeyPress, Button14.KeyPress, Button15.KeyPress, _
        Button16.KeyPress, TextBox3.KeyPress, Button17.KeyPress, _
        Button18.KeyPress, Button19.KeyPress, Button20.KeyPress, _
        Button21.KeyPress, Button23.KeyPress, ClearLog.KeyPress, _
        TextBox4.KeyPress, Button22.KeyPress, Button24.KeyPress, _
        Button25.KeyPress, Button26.KeyPress, Button27.KeyPress, _
        Button28.KeyPress, Button29.KeyPress, Button30.KeyPress, _
        Button31.KeyPress, Button32.KeyPress, Button33.KeyPress, _
        TextBox5.KeyPress, Button34.KeyPress, ListBox1.KeyPress, _
        Button36.KeyPress, Button35.KeyPress, Button37.KeyPress, _
        Button40.KeyPress, Button39.KeyPress, Button38.KeyPress, _
        Button41.KeyPress, ToolStrip1.KeyPress

        If My.Settings.Shortcuts = True Then
            ' A digit is passed on only while the target box holds fewer than 28 characters and
            ' its lbl setting is on. Example: with lbl1 on and TextBox1 at 28 characters, typing 5
            ' does nothing in this block.
            If TextBox1.TextLength < 28 And My.Settings.lbl1 = True Then
                If e.KeyChar = "0" Then
                    dozero()
                ElseIf e.KeyChar = "1" Then
                    doone()
                ElseIf e.KeyChar = "2" Then
                    dotwo()
                ElseIf e.KeyChar = "3" Then
                    dothree()
                ElseIf e.KeyChar = "4" Then
                    dofour()
                ElseIf e.KeyChar = "5" Then
                    dofive()
                ElseIf e.KeyChar = "6" Then
                    dosix()
                ElseIf e.KeyChar = "7" Then
                    doseven()
                ElseIf e.KeyChar = "8" Then
                    doeight()
                ElseIf e.KeyChar = "9" Then
                    donine()
                ElseIf e.KeyChar = "." Then
                    ' The period key maps to docomma.
                    docomma()
                End If
            End If
            ' This check is a separate If, not an ElseIf. When lbl1 and lbl2 are both on and both
            ' boxes are short, the digit routine runs once per block, twice for one key press.
            If TextBox2.TextLength < 28 And My.Settings.lbl2 = True Then
                If e.KeyChar = "0" Then
                    dozero()
                ElseIf e.KeyChar = "1" Then
                    doone()
                ElseIf e.KeyChar = "2" Then
                    dotwo()
                ElseIf e.KeyChar = "3" Then
                    dothree()
                ElseIf e.KeyChar = "4" Then
                    dofour()
                ElseIf e.KeyChar = "5" Then
                    dofive()
                ElseIf e.KeyChar = "6" Then
                    dosix()
                ElseIf e.KeyChar = "7" Then
                    doseven()
                ElseIf e.KeyChar = "8" Then
                    doeight()
                ElseIf e.KeyChar = "9" Then
                    donine()
                ElseIf e.KeyChar = "." Then
                    docomma()
                End If
            End If
            ' Equals depends only on Shortcuts, not on either text length or the lbl settings.
            If e.KeyChar = "=" Then
                doeq()
            End If
        End If
    End Sub
End Class
End Namespace
