''' <summary>
''' Drives the calculator form through its buttons and raised key events, then checks the operand,
''' operator, result and log text boxes. Calc returns the form, Press("5+3=") ending in a result of
''' 8 shows each string is entered as calculator keys in order, and Messages holds the message box
''' texts in the order they appeared. Several tests depend on state carried between keys, such as a
''' shown result becoming the first operand when an operator follows.
''' </summary>
Public Class ArithmeticTests
    Inherits UiTest

    <Test>
    Public Sub AddsAndLogsTheResult()
        Press("5+3=")
        Assert.AreEqual("8", Calc().TextBox3.Text)
        Assert.AreEqual("5 + 3 = 8" & vbCrLf, Calc().TextBox4.Text)
    End Sub

    <Test>
    Public Sub ChainsThePendingOperationAndLogsIt()
        Press("5+3-")
        Assert.AreEqual("8", Calc().TextBox1.Text)
        Assert.AreEqual("-", Calc().sym.Text)
        Assert.AreEqual("5 + 3 = 8" & vbCrLf, Calc().TextBox4.Text)
        Press("2=")
        Assert.AreEqual("6", Calc().TextBox3.Text)
    End Sub

    <Test>
    Public Sub EveryOperatorGoesOnFromAResult()
        For Each op In {"+", "-", "x", "/"}
            ' Each pass starts from 5+3=8 and applies the operator with 2: 8+2=10, 8-2=6, 8x2=16,
            ' 8/2=4, with no message box in any pass.
            Press("5+3=", op, "2=")
            Assert.AreEqual(New Dictionary(Of String, String) From {{"+", "10"}, {"-", "6"}, {"x", "16"}, {"/", "4"}}(op), Calc().TextBox3.Text, op)
        Next
        CollectionAssert.IsEmpty(Messages)
    End Sub

    <Test>
    Public Sub DivideChainsAPendingProductWithZero()
        ' The pending 6x0 is settled to 0 and logged when / is pressed, then 0/2 gives 0.
        Press("6x0/2=")
        Assert.AreEqual("0", Calc().TextBox3.Text)
        StringAssert.StartsWith("6 x 0 = 0", Calc().TextBox4.Text)
    End Sub

    <Test>
    Public Sub LogsANegativeSecondOperandInParentheses()
        Press("5-3")
        ' Button33 is expected to make the second operand -3, which the log wraps in parentheses;
        ' 5-(-3) gives 8.
        Calc().Button33.PerformClick()
        Press("=")
        Assert.AreEqual("5 - (-3) = 8" & vbCrLf, Calc().TextBox4.Text)
    End Sub

    <Test>
    Public Sub DivisionByZeroInEqualsIsAMathErrorThatIsLogged()
        Press("8/0=")
        Assert.AreEqual("MATH ERROR", Calc().TextBox3.Text)
        Assert.AreEqual("8 / 0 = MATH ERROR" & vbCrLf, Calc().TextBox4.Text)
        CollectionAssert.AreEqual({"Cannot divide by zero!"}, Messages)
        ' After MATH ERROR, an operator or a decimal point restarts from a first operand of "0",
        ' so "." gives "0.".
        Press("+")
        Assert.AreEqual("0", Calc().TextBox1.Text)
        Press("8/0=", ".")
        Assert.AreEqual("0.", Calc().TextBox1.Text)
    End Sub

    <Test>
    Public Sub DivisionByZeroInChainingKeepsTheOperands()
        ' A division by zero met while chaining shows the message but moves nothing: both operands
        ' and the operator stay, and no log line is written.
        Press("8/0+")
        CollectionAssert.AreEqual({"Cannot divide by zero!"}, Messages)
        Assert.AreEqual("8", Calc().TextBox1.Text)
        Assert.AreEqual("0", Calc().TextBox2.Text)
        Assert.AreEqual("/", Calc().sym.Text)
        Assert.AreEqual("", Calc().TextBox4.Text)
    End Sub

    <Test>
    Public Sub ResultsKeepTheirFractionInACommaCulture()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' The French culture formats decimals with a comma, yet 7/2+1 must show "4.5", because Val
        ' reads only a period.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Try
            Press("7/2+1=")
            Assert.AreEqual("4.5", Calc().TextBox3.Text)
            Press("1/2=")
            Calc().Button22.PerformClick()
            Assert.AreEqual(Math.Tan(0.5), Val(Calc().TextBox1.Text), 0.000000001)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Test>
    Public Sub EqualsWithoutAnOperatorAsksForOne()
        Press("7=")
        CollectionAssert.AreEqual({"Select an operator first!"}, Messages)
        Assert.AreEqual("", Calc().TextBox3.Text)
    End Sub

    <Test>
    Public Sub OneDecimalPointPerOperand()
        ' The second point is ignored and a leading point gains a "0"; 0.5 + 1.5 then shows "2"
        ' with no fraction.
        Press(".5.")
        Assert.AreEqual("0.5", Calc().TextBox1.Text)
        Press("+1.5=")
        Assert.AreEqual("2", Calc().TextBox3.Text)
    End Sub

    <Test>
    Public Sub AnOperandStopsAtTwentyEightCharacters()
        ' Of thirty nines, 28 are kept and Button1 is disabled; the limit is per operand, so the
        ' second operand still takes "1".
        Press(New String("9"c, 30))
        Assert.AreEqual(28, Calc().TextBox1.TextLength)
        Assert.IsFalse(Calc().Button1.Enabled)
        Press("+1")
        Assert.AreEqual("1", Calc().TextBox2.Text)
    End Sub

    <Test>
    Public Sub DeleteRemovesTheLastCharacterDownToZero()
        Press("12")
        ' Each click drops one character, "12" to "1" to "0"; a third click meets "0" and raises
        ' the English text, so Language must be English here.
        Calc().Button34.PerformClick()
        Assert.AreEqual("1", Calc().TextBox1.Text)
        Calc().Button34.PerformClick()
        Assert.AreEqual("0", Calc().TextBox1.Text)
        CollectionAssert.IsEmpty(Messages)
        Calc().Button34.PerformClick()
        CollectionAssert.AreEqual({"No characters to delete!"}, Messages)
    End Sub

    <Test>
    Public Sub ClearEmptiesTheActiveOperandAndClearAllEverything()
        Press("12+34")
        Calc().Button17.PerformClick()
        Assert.AreEqual("12", Calc().TextBox1.Text)
        Assert.AreEqual("", Calc().TextBox2.Text)
        Calc().Button18.PerformClick()
        Assert.AreEqual("", Calc().TextBox1.Text)
        Assert.AreEqual("", Calc().sym.Text)
        Press("5")
        Assert.AreEqual("5", Calc().TextBox1.Text)
    End Sub

    <Test>
    Public Sub MemoryStoresRecallsAndClears()
        Press("42")
        Calc().Button19.PerformClick()
        Assert.AreEqual("42", Calc().TextBox5.Text)
        Press("+")
        Calc().Button20.PerformClick()
        Assert.AreEqual("42", Calc().TextBox2.Text)
        Calc().Button21.PerformClick()
        Assert.AreEqual("0", Calc().TextBox5.Text)
        Assert.AreEqual(0, My.Settings.mem)
    End Sub

    <Test>
    Public Sub MemoryRefusesAnEmptyValueAndInfinity()
        Calc().Button19.PerformClick()
        CollectionAssert.AreEqual({"No value found"}, Messages)
        Press("1000")
        ' With H held, Button24 acts as sinh, and sinh(1000) exceeds the largest Double, so the
        ' operand becomes "Infinity"; storing it is refused as the second message.
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.H))
        Calc().Button24.PerformClick()
        Assert.AreEqual("Infinity", Calc().TextBox1.Text)
        Calc().Button19.PerformClick()
        Assert.AreEqual("Cannot store infinity!", Messages(1))
        Assert.AreEqual("0", Calc().TextBox5.Text)
    End Sub

    <Test>
    Public Sub TrigonometryWorksOnTheActiveOperandOrTheResult()
        Press("0")
        ' Cosine of 0 gives 1, then 1+1 = 2, and sine of that result moves into the first operand
        ' while the result box empties.
        Calc().Button25.PerformClick()
        Assert.AreEqual("1", Calc().TextBox1.Text)
        Press("+1=")
        Calc().Button24.PerformClick()
        Assert.AreEqual(Math.Sin(2), Val(Calc().TextBox1.Text), 0.000000001)
        Assert.AreEqual("", Calc().TextBox3.Text)
    End Sub

    <Test>
    Public Sub TrigonometryOfAnEmptyOperandIsRefused()
        Calc().Button22.PerformClick()
        Calc().Button24.PerformClick()
        CollectionAssert.AreEqual({"Cannot do tangent to null value", "Cannot do sine to null value"}, Messages)
    End Sub

    <Test>
    Public Sub HeldHSwitchesToHyperbolicFunctions()
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.H))
        Assert.AreEqual("Tanh", Calc().Button22.Text)
        Press("1")
        Calc().Button25.PerformClick()
        Assert.AreEqual(Math.Cosh(1), Val(Calc().TextBox1.Text), 0.000000001)
        ' The KeyDown handler relabels the trig buttons on H; on key up, Button25 is expected to
        ' read "Cosine" again.
        Raise(Calc(), "OnKeyUp", New KeyEventArgs(Keys.H))
        Assert.AreEqual("Cosine", Calc().Button25.Text)
    End Sub

    <Test>
    Public Sub PiPresetsReadAsNumbers()
        Calc().Button26.PerformClick()
        Press("+1=")
        Assert.AreEqual(Math.PI + 1, Val(Calc().TextBox3.Text), 0.000000001)
        For Each b In {Calc().Button27, Calc().Button28, Calc().Button29, Calc().Button30}
            b.PerformClick()
            ' Val reads non-numeric text as 0, so each preset must be plain number text to pass
            ' the check above 0.5.
            Assert.Greater(Val(Calc().TextBox1.Text), 0.5, b.Text)
        Next
    End Sub

    <Test>
    Public Sub KeyboardShortcutsTypeAndCalculate()
        My.Settings.Shortcuts = True
        For Each ch In "12"
            Raise(Calc(), "OnKeyPress", New KeyPressEventArgs(ch))
        Next
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.Add))
        Raise(Calc(), "OnKeyPress", New KeyPressEventArgs("3"c))
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.Insert))
        ' Digits arrive by KeyPress and operators by KeyDown: Insert turns 3 into -3, and End
        ' gives 12 + (-3) = 9.
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.End))
        Assert.AreEqual("9", Calc().TextBox3.Text)
        ' L grows the window in 5 px steps until the height is exactly 640; the key acts only at a
        ' width of 580 or 865.
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.L))
        Assert.AreEqual(640, Calc().Height)
        OnDialog = Sub(f) f.Close()
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.F1))
        Assert.IsNull(OnDialog)
    End Sub

    <Test>
    Public Sub TypingStopsAtTwentyEightCharactersAndNeedsShortcuts()
        ' With shortcuts off, a KeyPress types nothing.
        Raise(Calc(), "OnKeyPress", New KeyPressEventArgs("1"c))
        Assert.AreEqual("", Calc().TextBox1.Text)
        My.Settings.Shortcuts = True
        For i = 1 To 30
            Raise(Calc(), "OnKeyPress", New KeyPressEventArgs("7"c))
        Next
        Assert.AreEqual(28, Calc().TextBox1.TextLength)
        ' Backspace calls del, which drops one character, so 28 becomes 27.
        Raise(Calc(), "OnKeyDown", New KeyEventArgs(Keys.Back))
        Assert.AreEqual(27, Calc().TextBox1.TextLength)
    End Sub
End Class
