Namespace ZalvaTix
Public Class Root
   ''' <summary>
   ''' calculator.dosrt opens this dialog and then takes the nth root as x^(1/My.Settings.Root),
   ''' however the dialog was closed.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      My.Settings.Root = CDbl(NumericUpDown1.Value)
      Me.Close()
   End Sub

   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      ' dosrt has no cancel check, so cancel sets n to 1: x^(1/1) leaves the number as it was.
      My.Settings.Root = 1
      Me.Close()
   End Sub
End Class
End Namespace
