' A first-run setup form whose four picture boxes act as image buttons, and whose Button1 applies
' the user's choices. Each picture box swaps between a normal, hover and pressed image as the
' mouse enters, presses, releases and leaves, and a click opens a web address through
' Process.Start. Button1 calls one language method on calculator, writes three boolean settings
' from pairs of radio buttons, sets Frst, then closes this form and shows calculator.
Namespace ZalvaTix
Public Class Wizard
   ''' <summary>
   ''' Images follow one cycle: entering shows the hover image, pressing shows the pressed image,
   ''' and releasing or leaving restores the normal image. MouseUp restores the normal image even
   ''' while the cursor is still over the box, so the hover image returns only after the mouse
   ''' leaves and enters again.
   ''' </summary>
   Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
      PictureBox1.Image = My.Resources.Youtube_h
   End Sub

   Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
      PictureBox1.Image = My.Resources.Youtube1
   End Sub

   Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
      PictureBox1.Image = My.Resources.Youtube1
   End Sub

   Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
      PictureBox1.Image = My.Resources.Youtube_c
   End Sub

   ''' <summary>
   ''' PictureBox2 follows the same normal, hover and pressed image cycle as PictureBox1.
   ''' </summary>
   Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
      PictureBox2.Image = My.Resources.Twitter
   End Sub

   Private Sub PictureBox2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
      PictureBox2.Image = My.Resources.Twitter
   End Sub

   Private Sub PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
      PictureBox2.Image = My.Resources.Twitter_h
   End Sub

   Private Sub PictureBox2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
      PictureBox2.Image = My.Resources.Twitter_c
   End Sub

   ''' <summary>
   ''' PictureBox3 follows the same image cycle, with MouseUp and MouseLeave both restoring the
   ''' normal image.
   ''' </summary>
   Private Sub PictureBox3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
      PictureBox3.Image = My.Resources.Tumblr
   End Sub

   Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
      PictureBox3.Image = My.Resources.Tumblr
   End Sub

   Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
      PictureBox3.Image = My.Resources.Tumblr_h
   End Sub

   Private Sub PictureBox3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
      PictureBox3.Image = My.Resources.Tumblr_c
   End Sub

   ''' <summary>
   ''' MouseClick is raised after MouseDown and MouseUp, so the box already shows its normal image
   ''' when the address opens. Process.Start hands a URL to the shell, which opens it with the
   ''' system's default handler.
   ''' </summary>
   Private Sub PictureBox3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseClick
      Process.Start("http://tumblr.calcapp.example")
   End Sub

   Private Sub PictureBox2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseClick
      Process.Start("http://www.twitter.com/ExampleCalcApp")
   End Sub

   Private Sub PictureBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
      Process.Start("http://www.youtube.com/ExampleCalcApp")
   End Sub

   ''' <summary>
   ''' PictureBox4 follows the same image cycle as the other three boxes.
   ''' </summary>
   Private Sub PictureBox4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp
      PictureBox4.Image = My.Resources.blogger
   End Sub

   Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
      PictureBox4.Image = My.Resources.blogger
   End Sub

   Private Sub PictureBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseEnter
      PictureBox4.Image = My.Resources.blogger_h
   End Sub

   Private Sub PictureBox4_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseDown
      PictureBox4.Image = My.Resources.blogger_c
   End Sub

   Private Sub PictureBox4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseClick
      Process.Start("http://blog.calcapp.example")
   End Sub

   ''' <summary>
   ''' Button1 writes the choices in a fixed order and only then closes this form and shows
   ''' calculator.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      ' Only the first checked option, tested in the order english, french, norsk, is applied. If
      ' none is checked, no language method is called.
      If english.Checked Then
         calculator.English()
      ElseIf french.Checked Then
         calculator.French()
      ElseIf norsk.Checked Then
         calculator.Norsk()
      End If

      ' Each setting is written only when one button of its pair is checked. If neither is
      ' checked, the setting keeps its previous value.
      If yes.Checked Then
         My.Settings.update = True
      ElseIf no.Checked Then
         My.Settings.update = False
      End If

      If yes1.Checked Then
         My.Settings.Shell = True
      ElseIf no1.Checked Then
         My.Settings.Shell = False
      End If

      If yes2.Checked Then
         My.Settings.Shortcuts = True
      ElseIf no2.Checked Then
         My.Settings.Shortcuts = False
      End If

      ' Frst is set to True whatever the other choices were.
      My.Settings.Frst = True
      Me.Close()
      calculator.Show()
   End Sub
End Class
End Namespace
