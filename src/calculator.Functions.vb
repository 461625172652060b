Namespace ZalvaTix
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies cosine or cosh to whichever operand is active, or to the shown result if there is
    ''' one. The Button25 caption picks the function, and both the English and the French or
    ''' Norwegian caption select cosine.
    ''' </summary>
    Private Sub docos()
        If Button25.Text = "Cosine" Or Button25.Text = "Cosinus" Then
            ' Val("") returns 0, so without this check an empty operand would quietly become
            ' cos(0) = 1.
            If TextBox1.Text = "" And My.Settings.lbl1 = True Then
                ' If the Language setting is none of the three handled values, no message is shown
                ' and nothing is computed.
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do cosine to null value", MsgBoxStyle.Critical) 'Tell user cannot do cos() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le cosinus sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do cos() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do cosinus med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do cos() of null value
                End If
            ElseIf TextBox2.Text = "" And My.Settings.lbl2 = True Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do cosine to null value", MsgBoxStyle.Critical) 'Tell user cannot do cos() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le cosinus sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do cos() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do cosinus med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do cos() of null value
                End If
            ElseIf My.Settings.eq = True Then
                'if panel label say equal and rslt shown
                My.Settings.val1 = Math.Cos(Val(TextBox3.Text))
                TextBox1.Text = My.Settings.val1
                ' The result in TextBox3 becomes the new first operand, so the second operand, the
                ' operator and the result are cleared.
                My.Settings.val2 = Nothing
                TextBox2.Text = Nothing
                sym.Text = Nothing
                TextBox3.Text = Nothing
                My.Settings.eq = False
                ' Entry goes back to the first operand, and eq is cleared so the next press works
                ' on TextBox1.
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 = True Then
                ' Math.Cos takes radians, so an input of 180 gives about -0.598, not -1.
                My.Settings.val1 = Math.Cos(Val(TextBox1.Text))
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 = True Then
                My.Settings.val2 = Math.Cos(Val(TextBox2.Text))
                TextBox2.Text = My.Settings.val2
            End If
        ElseIf Button25.Text = "Cosh" Then
            ' Cosh follows the same rules as cosine. Large inputs overflow to Infinity, for
            ' example cosh(1000).
            If TextBox1.Text = "" And My.Settings.lbl1 = True Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do cosh to null value", MsgBoxStyle.Critical) 'Tell user cannot do cosh() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le cosh sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do cosh() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do cosh med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do cosh() of null value
                End If
            ElseIf TextBox2.Text = "" And My.Settings.lbl2 = True Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do cosh to null value", MsgBoxStyle.Critical) 'Tell user cannot do cosh() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le cosh sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do cosh() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do cosh med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do cosh() of null value
                End If
            ElseIf My.Settings.eq = True Then
                'if panel label say equal and rslt shown
                My.Settings.val1 = Math.Cosh(Val(TextBox3.Text))
                TextBox1.Text = My.Settings.val1
                My.Settings.val2 = Nothing
                TextBox2.Text = Nothing
                sym.Text = Nothing
                TextBox3.Text = Nothing
                My.Settings.eq = False
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 = True Then
                My.Settings.val1 = Math.Cosh(Val(TextBox1.Text))
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 = True Then
                My.Settings.val2 = Math.Cosh(Val(TextBox2.Text))
                TextBox2.Text = My.Settings.val2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies sine or sinh under the same rules as docos. The Button24 caption picks the function,
    ''' and "Sinus" covers the French and Norwegian captions.
    ''' </summary>
    Private Sub dosin()
        If Button24.Text = "Sine" Or Button24.Text = "Sinus" Then
            ' Val("") returns 0, so an empty operand would otherwise give sin(0) = 0 with no
            ' message.
            If TextBox1.Text = "" And My.Settings.lbl1 = True Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do sine to null value", MsgBoxStyle.Critical) 'Tell user cannot do sine() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le sinus sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do sine() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do sinus med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do sine() of null value
                End If
            ElseIf TextBox2.Text = "" And My.Settings.lbl2 = True Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do sine to null value", MsgBoxStyle.Critical) 'Tell user cannot do sine() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le sinus sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do sine() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do sinus med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do sine() of null value
                End If
            ElseIf My.Settings.eq = True Then
                'if panel label say equal and rslt shown
                My.Settings.val1 = Math.Sin(Val(TextBox3.Text))
                TextBox1.Text = My.Settings.val1
                My.Settings.val2 = Nothing
                TextBox2.Text = Nothing
                sym.Text = Nothing
                TextBox3.Text = Nothing
                My.Settings.eq = False
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 = True Then
                My.Settings.val1 = Math.Sin(Val(TextBox1.Text))
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 = True Then
                My.Settings.val2 = Math.Sin(Val(TextBox2.Text))
                TextBox2.Text = My.Settings.val2
            End If
        ElseIf Button24.Text = "Sinh" Then
            If TextBox1.Text = "" And My.Settings.lbl1 = True Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do sinh to null value", MsgBoxStyle.Critical) 'Tell user cannot do sinh() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le sinh sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do sinh() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do sinh med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do sinh() of null value
                End If
            ElseIf TextBox2.Text = "" And My.Settings.lbl2 = True Then
                If My.Settings.Language = "English" Then
                    MsgBox("Cannot do sinh to null value", MsgBoxStyle.Critical) 'Tell user cannot do sinh() of null value
                ElseIf My.Settings.Language = "French" Then
                    MsgBox("Impossible d'appliquer le sinh sur une valeur nulle", MsgBoxStyle.Critical) 'Tell user cannot do sinh() of null value
                ElseIf My.Settings.Language = "Norsk" Then
                    MsgBox("Kan ikke do sinh med null verdi", MsgBoxStyle.Critical) 'Tell user cannot do sinh() of null value
                End If
            ElseIf My.Settings.eq = True Then
                'if panel label say equal and rslt shown
                My.Settings.val1 = Math.Sinh(Val(TextBox3.Text))
                TextBox1.Text = My.Settings.val1
                ' As in docos, the shown result becomes the first operand and everything else is
                ' reset.
                My.Settings.val2 = Nothing
                TextBox2.Text = Nothing
                sym.Text = Nothing
                TextBox3.Text = Nothing
                My.Settings.eq = False
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 = True Then
                My.Settings.val1 = Math.Sinh(Val(TextBox1.Text))
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 = True Then
                My.Settings.val2 = Math.Sinh(Val(TextBox2.Text))
                TextBox2.Text = My.Settings.val2
            End If
        End If
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        dop2()
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        dosrt()
    End Sub

    ''' <summary>
    ''' The Power dialog stores the exponent in My.Settings.Power and sets PwrCancel when the user
    ''' backs out.
    ''' </summary>
    Private Sub dop2()
        Power.ShowDialog()
        ' PwrCancel is cleared here so that a cancel affects only this one use of the dialog.
        If My.Settings.PwrCancel = True Then
            My.Settings.PwrCancel = False
        Else
            If My.Settings.eq = True Then
                'if panel label say equal and rslt shown
                My.Settings.val1 = Math.Pow(Val(TextBox3.Text), My.Settings.Power)
                TextBox1.Text = My.Settings.val1
                My.Settings.val2 = Nothing
                TextBox2.Text = Nothing
                sym.Text = Nothing
                TextBox3.Text = Nothing
                My.Settings.eq = False
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 = True Then
                ' For example, 2 with Power 3 gives 8. A negative base with a fractional power
                ' gives NaN.
                My.Settings.val1 = Math.Pow(Val(TextBox1.Text), My.Settings.Power)
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 = True Then
                My.Settings.val2 = Math.Pow(Val(TextBox2.Text), My.Settings.Power)
                TextBox2.Text = My.Settings.val2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the nth root as x^(1/n), with n taken from My.Settings.Root after the Root dialog
    ''' closes.
    ''' </summary>
    Private Sub dosrt()
        ' The sign test runs before the dialog opens, because Math.Pow returns NaN for a negative
        ' base with a fractional exponent. Only the operand selected by lbl1, lbl2 or eq is
        ' tested.
        If Not Val(TextBox1.Text) >= 0 And My.Settings.lbl1 = True Then
            MsgBox("Cannot apply root of negative number", MsgBoxStyle.Critical) 'Tell user cannot do square rt of negative number
        ElseIf Not Val(TextBox2.Text) >= 0 And My.Settings.lbl2 = True Then
            MsgBox("Cannot apply root of negative number", MsgBoxStyle.Critical) 'Tell user cannot do square rt of negative number
        ElseIf Not Val(TextBox3.Text) >= 0 And My.Settings.eq = True Then
            MsgBox("Cannot apply root of negative number", MsgBoxStyle.Critical) 'Tell user cannot do square rt of negative number
        Else
            Root.ShowDialog()
            If My.Settings.eq = True Then
                'if panel label say equal and rslt shown
                My.Settings.val1 = Math.Pow(Val(TextBox3.Text), 1 / My.Settings.Root)
                TextBox1.Text = My.Settings.val1
                My.Settings.val2 = Nothing
                TextBox2.Text = Nothing
                sym.Text = Nothing
                TextBox3.Text = Nothing
                My.Settings.eq = False
                My.Settings.lbl1 = True
                My.Settings.lbl2 = False
            ElseIf My.Settings.lbl1 = True Then
                ' For example, 27 with Root 3 gives 27^(1/3) = 3, up to rounding.
                My.Settings.val1 = Math.Pow(Val(TextBox1.Text), 1 / My.Settings.Root)
                TextBox1.Text = My.Settings.val1
            ElseIf My.Settings.lbl2 = True Then
                My.Settings.val2 = Math.Pow(Val(TextBox2.Text), 1 / My.Settings.Root)
                TextBox2.Text = My.Settings.val2
            End If
        End If
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        changesign()
    End Sub

    ''' <summary>
    ''' Negates the active operand or the shown result. An empty operand reads as 0 through Val, so
    ''' the result is 0.
    ''' </summary>
    Private Sub changesign()
        If My.Settings.eq = True Then
            'if panel label say equal and rslt shown
            My.Settings.val1 = Val(TextBox3.Text) * (-1)
            TextBox1.Text = My.Settings.val1
            My.Settings.val2 = Nothing
            TextBox2.Text = Nothing
            sym.Text = Nothing
            TextBox3.Text = Nothing
            My.Settings.eq = False
            My.Settings.lbl1 = True
            My.Settings.lbl2 = False
        ElseIf My.Settings.lbl1 = True Then
            ' Val reads only the leading numeric part, so "12abc" becomes -12.
            My.Settings.val1 = Val(TextBox1.Text) * (-1)
            TextBox1.Text = My.Settings.val1
        ElseIf My.Settings.lbl2 = True Then
            My.Settings.val2 = Val(TextBox2.Text) * (-1)
            TextBox2.Text = My.Settings.val2
        End If
    End Sub

    ''' <summary>
    ''' Clearing leaves nothing unsaved, so saved is set to True.
    ''' </summary>
    Private Sub ClearLogToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox4.Text = ""
        saved = True
    End Sub

    Private Sub OpenLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            ' The comparison is case-sensitive, so a file ending in ".VBTLOG" is rejected.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Extension = ".vbtlog" Then 'Determines if selected file is valid or if it was somehow changed
                TextBox4.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName) 'Open contents to box
                ' log is set to the loaded text so that it matches TextBox4 before addentry is
                ' called.
                log = TextBox4.Text
                ' The loaded text already exists on disk, so it counts as saved, and a later save
                ' writes back to this file.
                saved = True
                selpath = OpenFileDialog1.FileName
                addentry()
            Else
                MsgBox("Error." & vbNewLine & "ERROR CODE OPENxIE: INVALID EXTENTION", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception 'File is being used, does not exist, wrong format
            ' Any read failure ends here, and log and TextBox4 keep their earlier contents.
            MsgBox("Error" & vbNewLine & "ERROR CODE OPENxFF : FILE BEING USED OR MISSING", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub SaveLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 'Log, not variable
        save()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            ' The False argument means an existing file is overwritten, not appended to.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBox4.Text, False) 'Save to filename given
            ' This runs only after a successful write, so a failed save leaves saved unchanged.
            saved = True
        Catch ex As Exception 'File is being used, does not exist, wrong format
            If My.Settings.Language = "English" Then
                MsgBox("Error" & vbNewLine & "ERROR CODE SAVExSF : File is being used or out of space", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "French" Then
                MsgBox("Erreur" & vbNewLine & "CODE D'ERREUR SAVExSF : L'historique sélectionné est soit utilisé ou il n'y a plus d'espace", MsgBoxStyle.Critical)
            ElseIf My.Settings.Language = "Norsk" Then
                MsgBox("Error" & vbNewLine & "ERROR KODEN SAVExSF : Loggen er allerede i bruk eller så er det ikke mer plass igjen", MsgBoxStyle.Critical)
            End If
        End Try
        ' This runs whether or not the write succeeded, so selpath can name a file that was never
        ' written.
        selpath = SaveFileDialog1.FileName 'Update selpath
    End Sub

    Private Sub SaveLogToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveLogToolStripMenuItem1.Click
        save()
    End Sub

    Private Sub LoadLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadLogToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' This behaves like ClearLogToolStripMenuItem1_Click: the log box is emptied and counts as
    ''' saved.
    ''' </summary>
    Private Sub ClearLogToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLogToolStripMenuItem2.Click
        TextBox4.Text = ""
        saved = True
    End Sub

    ''' <summary>
    ''' End stops the process at once. Form closing events do not run, and an unsaved log is not
    ''' saved first.
    ''' </summary>
    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        End
    End Sub

    Private Sub HelpToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem2.Click
        Help.ShowDialog()
    End Sub

End Class
End Namespace
