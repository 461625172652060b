Namespace ZalvaTix
Public Class About
   ''' <summary>
   ''' Version is a read-only setting, so setting the label on the first Load is enough.
   ''' </summary>
   Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Label2.Text = "Version " & My.Settings.Version
   End Sub

   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      Me.Close()
   End Sub
End Class
End Namespace
