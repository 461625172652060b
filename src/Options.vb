Namespace ZalvaTix
Public Class Options
   ''' <summary>
   ''' The calculator reopens the same default instance, and Load is not guaranteed to run again
   ''' for a form that was only hidden. VisibleChanged runs every time ShowDialog makes the form
   ''' visible, so each opening shows the stored values, whatever was left after a Cancel.
   ''' </summary>
   Private Sub Options_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
      If Me.Visible Then
         CheckBox1.Checked = My.Settings.Shortcuts
         CheckBox2.Checked = My.Settings.SaveLog
         CheckBox3.Checked = My.Settings.Shell
         ' A language name not in the list gives -1, which leaves nothing selected.
         ComboBox1.SelectedIndex = ComboBox1.Items.IndexOf(My.Settings.Language)
      End If
   End Sub

   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      My.Settings.Shortcuts = CheckBox1.Checked
      My.Settings.SaveLog = CheckBox2.Checked
      My.Settings.Shell = CheckBox3.Checked

      ' Each language method also stores its name in My.Settings.Language.
      If ComboBox1.Text = "English" Then
         calculator.English()
      ElseIf ComboBox1.Text = "French" Then
         calculator.French()
      ElseIf ComboBox1.Text = "Norsk" Then
         calculator.Norsk()
      End If

      ' calculator_FormClosing reloads the settings, which would throw away unsaved changes.
      My.Settings.Save()
      Me.Close()
   End Sub

   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      Me.Close()
   End Sub
End Class
End Namespace
