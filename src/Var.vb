Namespace ZalvaTix
Public Class Var
   ''' <summary>
   ''' Adds the chosen value to the calculator's Variables list. Unlike addfrst and the other add
   ''' methods, it adds a value already in the list without asking.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      calculator.ListBox1.Items.Add(CStr(CDbl(NumericUpDown1.Value)))
      Me.Close()
   End Sub

   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      Me.Close()
   End Sub
End Class
End Namespace
