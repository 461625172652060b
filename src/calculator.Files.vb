' Handles the calculator form's file-related actions: the closing prompt and persistence of a
' five-entry recent-logs menu, switching between the standard and scientific layouts, and saving
' the log or loading it from a recent entry. Three fields tie these together. The flag saved is
' cleared elsewhere and set here after a successful write or read. The path selpath is where
' save() writes. TextBox4 holds the log text. Every save prompt, whether on closing, opening or
' picking a recent entry, calls save() before the next step runs. The recent-entry handlers then
' reorder the menu so that the chosen file moves to the top.
Namespace ZalvaTix
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reload pulls the stored settings back in before SaveLog and Language are read. If Language
    ''' holds anything other than the three handled values, no prompt appears and the log is not
    ''' saved.
    ''' </summary>
    Private Sub calculator_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Reload()
        If My.Settings.SaveLog = True Then
            If saved = False Then
                If My.Settings.Language = "English" Then
                    ' The style is the sum of three MsgBoxStyle flags. Only Yes triggers save(),
                    ' and No or any other result falls through to the settings code below.
                    Select Case MsgBox("Would you like to save your log?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                        Case MsgBoxResult.Yes
                            save()
                        Case MsgBoxResult.No
                            'do nothing
                    End Select
                ElseIf My.Settings.Language = "French" Then
                    Select Case MsgBox("Voulez-vous enregistrer votre historique?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                        Case MsgBoxResult.Yes
                            save()
                        Case MsgBoxResult.No
                            'do nothing
                    End Select
                ElseIf My.Settings.Language = "Norsk" Then
                    Select Case MsgBox("Vil du lagre din logg?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                        Case MsgBoxResult.Yes
                            save()
                        Case MsgBoxResult.No
                            'do nothing
                    End Select
                End If
            End If
        End If
        ' Each recent-log slot is stored only when it holds a real path. The placeholder text is
        ' checked in all three languages, so a slot showing "(empty)", "(Vide)" or "(Tom)" is
        ' persisted as an empty string. The items are saved in menu order, so rc1 is always the
        ' top entry.
        If EmptyToolStripMenuItem.Text <> "(empty)" And _
            EmptyToolStripMenuItem.Text <> "(Vide)" And _
            EmptyToolStripMenuItem.Text <> "(Tom)" Then
            My.Settings.rc1 = EmptyToolStripMenuItem.Text
        Else
            My.Settings.rc1 = ""
        End If
        If EmptyToolStripMenuItem1.Text <> "(empty)" And _
            EmptyToolStripMenuItem1.Text <> "(Vide)" And _
            EmptyToolStripMenuItem1.Text <> "(Tom)" Then
            My.Settings.rc2 = EmptyToolStripMenuItem1.Text
        Else
            My.Settings.rc2 = ""
        End If
        If EmptyToolStripMenuItem2.Text <> "(empty)" And _
            EmptyToolStripMenuItem2.Text <> "(Vide)" And _
            EmptyToolStripMenuItem2.Text <> "(Tom)" Then
            My.Settings.rc3 = EmptyToolStripMenuItem2.Text
        Else
            My.Settings.rc3 = ""
        End If
        If EmptyToolStripMenuItem3.Text <> "(empty)" And _
            EmptyToolStripMenuItem3.Text <> "(Vide)" And _
            EmptyToolStripMenuItem3.Text <> "(Tom)" Then
            My.Settings.rc4 = EmptyToolStripMenuItem3.Text
        Else
            My.Settings.rc4 = ""
        End If
        If EmptyToolStripMenuItem4.Text <> "(empty)" And _
            EmptyToolStripMenuItem4.Text <> "(Vide)" And _
            EmptyToolStripMenuItem4.Text <> "(Tom)" Then
            My.Settings.rc5 = EmptyToolStripMenuItem4.Text
        Else
            My.Settings.rc5 = ""
        End If
        ' The settings must be written before End, because End terminates the program at once and
        ' nothing after it runs.
        My.Settings.Save()
        End
    End Sub

    ''' <summary>
    ''' Runs only when sta is False, so clicking Standard while already in standard mode changes
    ''' nothing.
    ''' </summary>
    Private Sub standard_Click(sender As Object, e As EventArgs) Handles standard.Click
        If sta = False Then
            sta = True
            standard.Checked = True
            scientific.Checked = False
            uniconbutton.Visible = False
            ToolStripSeparator17.Visible = False
            logmenu.Visible = False
            varmenu.Visible = False
            ToolStripSeparator23.Visible = False
            ToolStripSeparator26.Visible = False
            XToolStripMenuItem.Visible = False
            XToolStripMenuItem1.Visible = False
            trigomenu.Visible = False
            openmenu.Visible = False
            savebutton.Visible = False
            ToolStripSeparator15.Visible = False
            ' Button34 grows to 90 and Button33 is hidden. In scientific_Click these are reversed
            ' to 44 and visible.
            Button34.Height = 90
            Button33.Visible = False
            ' Width is forced to 580 before the shrink loop below, so the loop starts from a known
            ' value.
            Me.Height = 385
            Me.Width = 580
            ToolStripSeparator5.Visible = False
            ' When res is True the height is 390 instead of 385, and Button23's text changes to
            ' match.
            If res = True Then
                Me.Height = 390
                Button23.Text = "vvv"
            End If
            ' If the variables panel is open, the group box, log box and clear button are shrunk
            ' back to their 580-wide sizes. varon is cleared so the panel is treated as closed.
            If varon = True Then
                Me.Width = 580
                GroupBox6.Width = 559
                TextBox4.Width = 547
                ClearLog.Width = 547
                varon = False
                Button41.Text = ">>>>>>>>>>>>"
            End If
            ' The loop animates the shrink in 5-pixel steps and stops only on exact equality. From
            ' 580 that is 300 / 5 = 60 steps down to 280.
            While Me.Width <> 280
                Me.Width = Me.Width - 5
            End While
        End If
    End Sub

    Private Sub scientific_Click(sender As Object, e As EventArgs) Handles scientific.Click
        ' At width 865, with the variables panel open, the switch is skipped and sta keeps its value.
        If Me.Width <> 865 Then
            ' Clearing sta re-enables standard_Click for the next switch back.
            sta = False
            standard.Checked = False
            scientific.Checked = True
            ToolStripSeparator5.Visible = True
            uniconbutton.Visible = True
            ToolStripSeparator17.Visible = True
            logmenu.Visible = True
            varmenu.Visible = True
            ToolStripSeparator23.Visible = True
            ToolStripSeparator26.Visible = True
            XToolStripMenuItem.Visible = True
            XToolStripMenuItem1.Visible = True
            trigomenu.Visible = True
            openmenu.Visible = True
            savebutton.Visible = True
            ToolStripSeparator15.Visible = True
            ' The button layout here mirrors the values that standard_Click sets, so switching
            ' back and forth restores the same controls.
            Button34.Height = 44
            Button33.Visible = True
            ' The form grows 5 pixels per step until its width is exactly 580. From the standard
            ' width of 280 that is 60 steps.
            While Me.Width <> 580
                Me.Width = Me.Width + 5
            End While
        End If
    End Sub

    ''' <summary>
    ''' With no path chosen yet, the save dialog is shown and saved is left unchanged here. With a
    ''' path, the whole log box overwrites the file, because the append argument is False.
    ''' </summary>
    Private Sub save()
        If selpath = "" Then
            SaveFileDialog1.ShowDialog()
        Else
            Try
                My.Computer.FileSystem.WriteAllText(selpath, TextBox4.Text, False)
                ' saved is set only after the write succeeds. A failed write leaves it False, so
                ' later close or open prompts ask again.
                saved = True
            Catch ex As Exception
                ' The error message is chosen by language, and no message is shown for an
                ' unhandled Language value.
                If My.Settings.Language = "English" Then
                    MsgBox("Selected log is either being used or there is no more space", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("L'historique sélectionné est soit utilisé ou il n'y a plus d'espace", MsgBoxStyle.Critical)
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Loggen er allerede i bruk eller så er det ikke mer plass igjen", MsgBoxStyle.Critical)
                End If
            End Try
        End If
    End Sub

    Private Sub opentool_Click(sender As Object, e As EventArgs) Handles opentool.Click
        ' If SaveLog is on and the log is unsaved, the user is asked to save it before the open dialog
        ' is shown, whatever the answer.
        If My.Settings.SaveLog = True Then
            If saved = False Then
                If My.Settings.Language = "English" Then
                    Select Case MsgBox("Would you like to save your log?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                        Case MsgBoxResult.Yes
                            save()
                        Case MsgBoxResult.No
                            'do nothing
                    End Select
                ElseIf My.Settings.Language = "French" Then
                    Select Case MsgBox("Voulez-vous enregistrer votre historique?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                        Case MsgBoxResult.Yes
                            save()
                        Case MsgBoxResult.No
                            'do nothing
                    End Select
                ElseIf My.Settings.Language = "Norsk" Then
                    Select Case MsgBox("Vil du lagre din logg?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                        Case MsgBoxResult.Yes
                            save()
                        Case MsgBoxResult.No
                            'do nothing
                    End Select
                End If
            End If
            ' Both branches end by showing the open dialog, so the save prompt is only a step
            ' inserted before it.
            OpenFileDialog1.ShowDialog()
        Else
            OpenFileDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the top recent entry, whose menu text is the file path. The menu order is not changed,
    ''' because this entry is already first.
    ''' </summary>
    Private Sub EmptyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmptyToolStripMenuItem.Click
        ' The Try covers the save prompt as well as the read, so an exception from either shows
        ' the "not found or in use" message.
        Try
            If My.Settings.SaveLog = True Then
                If saved = False Then
                    If My.Settings.Language = "English" Then
                        Select Case MsgBox("Would you like to save your log?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    ElseIf My.Settings.Language = "French" Then
                        Select Case MsgBox("Voulez-vous enregistrer votre historique?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    ElseIf My.Settings.Language = "Norsk" Then
                        Select Case MsgBox("Vil du lagre din logg?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    End If
                End If
                ' The file's text replaces the log box and is copied into log. saved becomes True
                ' because the display now matches the file on disk.
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem.Text)
                log = TextBox4.Text
                saved = True
            Else
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem.Text)
                log = TextBox4.Text
                saved = True
            End If
        Catch ex As Exception
            If My.Settings.Language = "English" Then
                MsgBox("File not found or currently in use", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Fichier introuvable ou en cours d'utilisation", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Fil ikke funnet eller er i bruk", MsgBoxStyle.Critical)
            End If
        End Try
        ' selpath is assigned even when the read failed, so a later save() writes to this entry's
        ' path.
        selpath = EmptyToolStripMenuItem.Text
    End Sub

    ''' <summary>
    ''' Loads the second recent entry the same way, then swaps it with the first entry so the file
    ''' just opened sits at the top.
    ''' </summary>
    Private Sub EmptyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EmptyToolStripMenuItem1.Click
        Try
            If My.Settings.SaveLog = True Then
                If saved = False Then
                    If My.Settings.Language = "English" Then
                        Select Case MsgBox("Would you like to save your log?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    ElseIf My.Settings.Language = "French" Then
                        Select Case MsgBox("Voulez-vous enregistrer votre historique?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    ElseIf My.Settings.Language = "Norsk" Then
                        Select Case MsgBox("Vil du lagre din logg?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    End If
                End If
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem1.Text)
                log = TextBox4.Text
                saved = True
            Else
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem1.Text)
                log = TextBox4.Text
                saved = True
            End If
        Catch ex As Exception
            If My.Settings.Language = "English" Then
                MsgBox("File not found or currently in use", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Fichier introuvable ou en cours d'utilisation", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Fil ikke funnet eller er i bruk", MsgBoxStyle.Critical)
            End If
        End Try
        ' path holds the chosen entry's text before the slots are overwritten. Without it the swap
        ' would lose the value. For example, with entries A, B, clicking B leaves B, A.
        path = EmptyToolStripMenuItem1.Text
        EmptyToolStripMenuItem1.Text = EmptyToolStripMenuItem.Text
        EmptyToolStripMenuItem.Text = path
        ' The save target becomes the file just opened, even if reading it failed.
        selpath = path
    End Sub

    ''' <summary>
    ''' Loads the third recent entry, then rotates the first three slots down by one so the chosen
    ''' file moves to the top.
    ''' </summary>
    Private Sub EmptyToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles EmptyToolStripMenuItem2.Click
        Try
            If My.Settings.SaveLog = True Then
                If saved = False Then
                    If My.Settings.Language = "English" Then
                        Select Case MsgBox("Would you like to save your log?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    ElseIf My.Settings.Language = "French" Then
                        Select Case MsgBox("Voulez-vous enregistrer votre historique?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    ElseIf My.Settings.Language = "Norsk" Then
                        Select Case MsgBox("Vil du lagre din logg?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Confirmation")
                            Case MsgBoxResult.Yes
                                save()
                            Case MsgBoxResult.No
                                'do nothing
                        End Select
                    End If
                End If
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem2.Text)
                log = TextBox4.Text
                saved = True
            Else
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(EmptyToolStripMenuItem2.Text)
                log = TextBox4.Text
                saved = True
            End If
        Catch ex As Exception
            If My.Settings.Language = "English" Then
                MsgBox("File not found or currently in use", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Fichier introuvable ou en cours d'utilisation", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Fil ikke funnet eller er i bruk", MsgBoxStyle.Critical)
            End If
        End Try
        ' The slots are shifted from the bottom up, with path keeping the chosen text. For
        ' example, with entries A, B, C, clicking C gives C, A, B, and the fourth and fifth slots
        ' are left untouched.
        path = EmptyToolStripMenuItem2.Text
        EmptyToolStripMenuItem2.Text = EmptyToolStripMenuItem1.Text
        EmptyToolStripMenuItem1.Text = EmptyToolStripMenuItem.Text
        EmptyToolStripMenuItem.Text = path
        selpath = path
    End Sub
End Class
End Namespace
