Namespace ZalvaTix
Public Class Power
   ''' <summary>
   ''' calculator.dop2 opens this dialog and raises the active number to My.Settings.Power once it
   ''' closes, unless PwrCancel is set.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      My.Settings.Power = CDbl(NumericUpDown1.Value)
      Me.Close()
   End Sub

   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      ' dop2 clears PwrCancel again after seeing it, so it only skips this one use.
      My.Settings.PwrCancel = True
      Me.Close()
   End Sub
End Class
End Namespace
