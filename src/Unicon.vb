Namespace ZalvaTix
Public Class Unicon
   ''' <summary>
   ''' Selecting Length fills both unit lists, so a result shows as soon as a value is typed.
   ''' </summary>
   Private Sub Unicon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ComboBox1.SelectedIndex = 0
   End Sub

   ''' <summary>
   ''' Refills both unit lists for the chosen type, with the first unit in From and the second in
   ''' To. Both lists are cleared before either is filled, so the conversions that run on the way
   ''' never mix units of two types.
   ''' </summary>
   Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
      Dim units As String() = {}
      If CStr(ComboBox1.SelectedItem) = "Length" Then
         units = New String() {"mm", "cm", "m", "km", "in", "ft", "yd", "mi"}
      ElseIf CStr(ComboBox1.SelectedItem) = "Mass" Then
         units = New String() {"mg", "g", "kg", "t", "oz", "lb"}
      ElseIf CStr(ComboBox1.SelectedItem) = "Temperature" Then
         units = New String() {"°C", "°F", "K"}
      End If

      ComboBox2.Items.Clear()
      ComboBox3.Items.Clear()
      ComboBox2.Items.AddRange(units)
      ComboBox3.Items.AddRange(units)
      If units.Length >= 2 Then
         ComboBox2.SelectedIndex = 0
         ComboBox3.SelectedIndex = 1
      End If
      convert()
   End Sub

   Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged, TextBox1.TextChanged
      convert()
   End Sub

   ''' <summary>
   ''' Writes the converted value to TextBox2, or empties it when there is no number or no unit.
   ''' The value is read with the invariant culture, so the decimal separator is always ".", and
   ''' the result is written with CStr, e.g. 1 km gives "1000" m.
   ''' </summary>
   Private Sub convert()
      Dim value As Double
      Dim result As Double
      Dim fromunit As String = CStr(ComboBox2.SelectedItem)
      Dim tounit As String = CStr(ComboBox3.SelectedItem)

      ' An empty box fails TryParse too. Infinity and NaN parse but count as no number, so an
      ' overflowing result can never be sent on.
      If Not Double.TryParse(TextBox1.Text, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, value) _
         Or Double.IsInfinity(value) Or Double.IsNaN(value) Or fromunit = "" Or tounit = "" Then
         TextBox2.Text = ""
         Exit Sub
      End If

      ' The same unit gives the value back as typed, with no rounding from a round trip.
      If fromunit = tounit Then
         result = value
      ElseIf CStr(ComboBox1.SelectedItem) = "Temperature" Then
         result = fromcelsius(tocelsius(value, fromunit), tounit)
      Else
         result = value * factor(fromunit) / factor(tounit)
      End If

      If Double.IsInfinity(result) Or Double.IsNaN(result) Then
         TextBox2.Text = ""
      Else
         TextBox2.Text = CStr(result)
      End If
   End Sub

   ''' <summary>
   ''' Size of one unit in a small base unit: micrometres for length, nanograms for mass. In these
   ''' bases every factor is a whole number, so it is held exactly and, for example, 1 ft gives
   ''' exactly 12 in and 1 lb exactly 16 oz.
   ''' </summary>
   Private Function factor(ByVal unit As String) As Double
      Select Case unit
         ' Length, in micrometres (1 in = 0.0254 m, 1 ft = 0.3048 m, 1 yd = 0.9144 m,
         ' 1 mi = 1609.344 m).
         Case "mm"
            Return 1000
         Case "cm"
            Return 10000
         Case "m"
            Return 1000000
         Case "km"
            Return 1000000000
         Case "in"
            Return 25400
         Case "ft"
            Return 304800
         Case "yd"
            Return 914400
         Case "mi"
            Return 1609344000
         ' Mass, in nanograms (1 oz = 28.349523125 g, 1 lb = 453.59237 g, 1 t = 1000 kg).
         Case "mg"
            Return 1000000
         Case "g"
            Return 1000000000
         Case "kg"
            Return 1000000000000
         Case "t"
            Return 1000000000000000
         Case "oz"
            Return 28349523125
         Case "lb"
            Return 453592370000
         Case Else
            Return Double.NaN
      End Select
   End Function

   Private Function tocelsius(ByVal value As Double, ByVal unit As String) As Double
      Select Case unit
         Case "°F"
            Return (value - 32) * 5 / 9
         Case "K"
            Return value - 273.15
         Case Else
            Return value
      End Select
   End Function

   Private Function fromcelsius(ByVal value As Double, ByVal unit As String) As Double
      Select Case unit
         Case "°F"
            Return value * 9 / 5 + 32
         Case "K"
            Return value + 273.15
         Case Else
            Return value
      End Select
   End Function

   ''' <summary>
   ''' True when TextBox2 holds a result to send. Otherwise shows the same message as the
   ''' calculator's addres; as there, a Language matching none of the three names shows nothing.
   ''' </summary>
   Private Function hasvalue() As Boolean
      If TextBox2.Text = "" Then
         If My.Settings.Language = "English" Then
            MsgBox("No value found")
         ElseIf My.Settings.Language = "French" Then
            MsgBox("Valeur non trouvée")
         ElseIf My.Settings.Language = "Norsk" Then
            MsgBox("Ingen verdi funnet")
         End If
         Return False
      End If
      Return True
   End Function

   ''' <summary>
   ''' Puts the result into the calculator's active operand by the same rules as its
   ''' ListBox1_DoubleClick.
   ''' </summary>
   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      If hasvalue() = False Then
         Exit Sub
      End If

      If My.Settings.lbl1 = True Then
         calculator.TextBox1.Text = TextBox2.Text
      End If
      If My.Settings.lbl2 = True Then
         calculator.TextBox2.Text = TextBox2.Text
      End If
      ' After a result the value starts a new calculation as the first operand, and the second
      ' operand, result and operator are cleared.
      If My.Settings.eq = True Then
         calculator.TextBox1.Text = TextBox2.Text
         My.Settings.val2 = 0
         calculator.TextBox2.Text = ""
         calculator.TextBox3.Text = ""
         calculator.sym.Text = ""
         My.Settings.eq = False
      End If
   End Sub

   ''' <summary>
   ''' Stores the result as the calculator's mems does: in My.Settings.mem, shown in TextBox5.
   ''' CDbl reads the text back in the culture CStr wrote it in.
   ''' </summary>
   Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
      If hasvalue() = False Then
         Exit Sub
      End If

      My.Settings.mem = CDbl(TextBox2.Text)
      calculator.TextBox5.Text = CStr(My.Settings.mem)
   End Sub

   ''' <summary>
   ''' Adds the result to the calculator's saved values, even when the same text is already there.
   ''' </summary>
   Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
      If hasvalue() = False Then
         Exit Sub
      End If

      calculator.ListBox1.Items.Add(TextBox2.Text)
   End Sub

   ''' <summary>
   ''' Closing by hand only hides the window: the default instance stays, and with it the captions
   ''' of the language the calculator last applied.
   ''' </summary>
   Private Sub Unicon_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      If e.CloseReason = CloseReason.UserClosing Then
         e.Cancel = True
         Me.Hide()
      End If
   End Sub

   ''' <summary>
   ''' Swaps the two selected units; the value stays, and the result follows the new units.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      Dim fromindex As Integer = ComboBox2.SelectedIndex
      ComboBox2.SelectedIndex = ComboBox3.SelectedIndex
      ComboBox3.SelectedIndex = fromindex
   End Sub
End Class
End Namespace
