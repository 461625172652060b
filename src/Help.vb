Namespace ZalvaTix
''' <summary>
''' Fills TextBox1 with a fixed help text when the window loads and closes the window when Button1
''' is clicked.
''' </summary>
Public Class Help
   ''' <summary>
   ''' The text is set here rather than in the designer because the designer would move a string
   ''' this long into a resource file. It never changes, so setting it on the first Load is
   ''' enough.
   ''' </summary>
   Private Sub Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' Each line ends with vbCrLf, the CR LF pair that a multi-line TextBox needs to break a
      ' line. The text states rules kept by code elsewhere, such as the 28-character operand cap
      ' that TextBox1_TextChanged and TextBox2_TextChanged enforce by turning off Button1 to
      ' Button11. It is not read back from that code, so it has to be edited by hand whenever
      ' those rules change.
      TextBox1.Text = _
         "ZalvaTix Help" & vbCrLf & _
         vbCrLf & _
         "PANELS" & vbCrLf & _
         "Screen: shows the first number, the operator, the second number and the result." & vbCrLf & _
         "Numbers: the buttons 0 to 9 and the decimal point type into the number being entered. " & _
         "A number can be up to 28 characters long." & vbCrLf & _
         "Operators: + adds, - subtracts, x multiplies and / divides; = gives the result. " & _
         "Choosing another operator before = works out the pending calculation first, so " & _
         "calculations run from left to right. C empties the number being entered, CE starts " & _
         "the whole calculation again, Del removes the last character and +/- changes the sign " & _
         "of the number." & vbCrLf & _
         "Trigonometry: Sine, Cosine and Tangent apply to the number being entered, or to the " & _
         "result, in radians. The π buttons put π, π/2, π/3, π/4 or π/6 in the number being " & _
         "entered. Holding the H key turns Sine, Cosine and Tangent into Sinh, Cosh and Tanh " & _
         "(see KEYS below)." & vbCrLf & _
         "Functions: x^y raises the number to a power that you choose; root takes the root of " & _
         "the degree that you choose (2 for the square root). A negative number has no root." & vbCrLf & _
         "Memory Screen: shows the number kept in memory. MS saves the number being entered or " & _
         "the result, MR loads the memory into the number being entered and MC clears the " & _
         "memory." & vbCrLf & _
         "Log: every finished calculation is written to the log. The vvv button shows the log " & _
         "below the calculator and ^^^ hides it again. Clear Log empties it." & vbCrLf & _
         "Variables: the >>>>>>>>>>>> button shows the Variables panel on the right and " & _
         "<<<<<<<<<<<< hides it. Add asks for a value; Add First Value, Add Second Value and " & _
         "Add Result copy that number from the screen; Del Selected removes the selected value " & _
         "and Clear removes them all. Double-click a value to put it in the number being " & _
         "entered." & vbCrLf & _
         vbCrLf & _
         "TOOLBAR" & vbCrLf & _
         "Open: Open loads a saved log (.vbtlog file). Recent lists the last five logs; Clear " & _
         "empties that list." & vbCrLf & _
         "Save: Save writes the log to the file it came from, or asks for a file the first time; " & _
         "Save as asks for a new file." & vbCrLf & _
         "Mode: Standard shows a small calculator with only the basic buttons; Scientific shows " & _
         "every panel." & vbCrLf & _
         "Options: turns keyboard shortcuts, the question about saving the log on exit and shell " & _
         "integration for .vbtlog files on or off, and chooses the language." & vbCrLf & _
         "Unit Converter: converts between units and can send the result to the screen, the " & _
         "memory or the variables." & vbCrLf & _
         "Log: Show/Hide, Clear, and Copy All, which copies the whole log to the clipboard." & vbCrLf & _
         "Variables: Show/Hide, Add, Add First Value, Add Second Value, Add Result, Delete " & _
         "Selected and Clear, as on the Variables panel." & vbCrLf & _
         "Operators/Functions: add, subtract, multiply, divide, equals, change sign, x^y and " & _
         "root." & vbCrLf & _
         "Trigonometry: insert π, π/2, π/3, π/4 or π/6; Sine, Cosine and Tangent." & vbCrLf & _
         "Memory: Save, Load and Clear the memory." & vbCrLf & _
         "Misc: Delete, Clear and Clear All, as Del, C and CE." & vbCrLf & _
         "Help: opens this window." & vbCrLf & _
         "About: shows the program's name and version." & vbCrLf & _
         vbCrLf & _
         "KEYS" & vbCrLf & _
         "The keys work only while Enable Keyboard Shortcuts is on in Options, except H." & vbCrLf & _
         "0-9 and . : type the number" & vbCrLf & _
         "= or End: give the result" & vbCrLf & _
         "+ - * / on the numeric keypad: add, subtract, multiply, divide" & vbCrLf & _
         "Backspace: delete the last character" & vbCrLf & _
         "Insert: change the sign" & vbCrLf & _
         "F1: open this help" & vbCrLf & _
         "C: cosine, S: sine, T: tangent" & vbCrLf & _
         "L: show or hide the log" & vbCrLf & _
         "V: show or hide the Variables panel" & vbCrLf & _
         "C, S, T, L and V work only in Scientific mode, while the window has its normal width " & _
         "(580) or its width with the Variables panel shown (865)." & vbCrLf & _
         "H: while it is held down, the Tangent, Cosine and Sine buttons become Tanh, Cosh and " & _
         "Sinh and work out the hyperbolic functions; releasing it switches them back."
   End Sub

   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      Me.Close()
   End Sub
End Class
End Namespace
