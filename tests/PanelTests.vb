''' <summary>
''' Checks the log panel, variables panel, clipboard copy and the standard and scientific modes by
''' clicking their buttons and reading the window's size, captions and list items. Answer is set
''' before each click that asks a question, and the answerer records every message so the tests can
''' count the questions.
''' </summary>
Public Class PanelTests
    Inherits UiTest

    <Test>
    Public Sub LogPanelShowsAndHides()
        ' Button23 opens and closes the log panel; the window height and the button's caption are
        ' expected to change with it.
        Calc().Button23.PerformClick()
        Assert.AreEqual(640, Calc().Height)
        Assert.AreEqual("^^^", Calc().Button23.Text)
        Pump()
        Calc().Button23.PerformClick()
        Assert.AreEqual(390, Calc().Height)
        Assert.AreEqual("vvv", Calc().Button23.Text)
    End Sub

    <Test>
    Public Sub ClearingTheLogAsksFirstUnlessItIsEmpty()
        ' An empty log is cleared without a question.
        Calc().ClearLog.PerformClick()
        CollectionAssert.IsEmpty(Messages)
        Press("1+1=")
        Answer = DialogResult.No
        Calc().ClearLog.PerformClick()
        ' Answering No keeps the log.
        Assert.AreEqual("1 + 1 = 2" & vbCrLf, Calc().TextBox4.Text)
        Answer = DialogResult.Yes
        Calc().ClearLog.PerformClick()
        Assert.AreEqual("", Calc().TextBox4.Text)
        Assert.IsTrue(Calc().saved)
        ' Two questions only, since the first clear had nothing to ask about.
        CollectionAssert.AreEqual({"Are you sure you want to clear you log?", "Are you sure you want to clear you log?"}, Messages)
    End Sub

    <Test>
    Public Sub CopyAllPutsTheLogOnTheClipboard()
        Calc().copyalltool.PerformClick()
        Calc().CopyAllToolStripMenuItem.PerformClick()
        ' Both copy commands on an empty log leave the clipboard empty.
        Assert.AreEqual("", Clipboard.GetText())
        Press("2x3=")
        Calc().copyalltool.PerformClick()
        Assert.AreEqual("2 x 3 = 6" & vbCrLf, Clipboard.GetText())
    End Sub

    <Test>
    Public Sub VariablesPanelShowsAndHides()
        ' Button41 opens the variables panel; the window and GroupBox6 are expected to widen, and
        ' a second click narrows the window again.
        Calc().Button41.PerformClick()
        Assert.AreEqual(865, Calc().Width)
        Assert.AreEqual(842, Calc().GroupBox6.Width)
        Calc().Button41.PerformClick()
        Assert.AreEqual(580, Calc().Width)
    End Sub

    <Test>
    Public Sub AddingAValueTwiceAsksFirst()
        Press("5+2=")
        ' 5 + 2 = 7; these buttons add the first operand, the second and the result.
        Calc().Button38.PerformClick()
        Calc().Button39.PerformClick()
        Calc().Button40.PerformClick()
        CollectionAssert.AreEqual({"5", "2", "7"}, Calc().ListBox1.Items)
        Answer = DialogResult.No
        ' Adding 5 again asks first; No refuses it, while Yes through addftool adds it, which
        ' makes two questions in all.
        Calc().Button38.PerformClick()
        Answer = DialogResult.Yes
        Calc().addftool.PerformClick()
        CollectionAssert.AreEqual({"5", "2", "7", "5"}, Calc().ListBox1.Items)
        Assert.AreEqual(2, Messages.Count)
    End Sub

    <Test>
    Public Sub AddingFromAnEmptyBoxOrDeletingNothingSaysNoValue()
        ' Adding from an empty result and deleting with nothing selected each give one message.
        Calc().Button40.PerformClick()
        Calc().Button36.PerformClick()
        CollectionAssert.AreEqual({"No value found", "No value found"}, Messages)
        CollectionAssert.IsEmpty(Calc().ListBox1.Items)
    End Sub

    <Test>
    Public Sub DeleteSelectedAndClearEmptyTheList()
        Press("4+9=")
        Calc().Button38.PerformClick()
        Calc().Button40.PerformClick()
        ' Deleting the selected 4 leaves 13, and Button37 then empties the list.
        Calc().ListBox1.SelectedIndex = 0
        Calc().Button36.PerformClick()
        CollectionAssert.AreEqual({"13"}, Calc().ListBox1.Items)
        Calc().Button37.PerformClick()
        CollectionAssert.IsEmpty(Calc().ListBox1.Items)
    End Sub

    <Test>
    Public Sub DoubleClickPutsAValueIntoTheActiveOperand()
        Calc().ListBox1.Items.AddRange({"12", "30"})
        Calc().ListBox1.SelectedIndex = 0
        ' A list box has no PerformClick for double clicks, so the protected OnDoubleClick is
        ' called instead.
        Raise(Calc().ListBox1, "OnDoubleClick", EventArgs.Empty)
        Press("+")
        Calc().ListBox1.SelectedIndex = 1
        Raise(Calc().ListBox1, "OnDoubleClick", EventArgs.Empty)
        Press("=")
        ' 12 + 30 = 42.
        Assert.AreEqual("42", Calc().TextBox3.Text)
        ' After a result, a double click starts a new first operand and empties TextBox3.
        Raise(Calc().ListBox1, "OnDoubleClick", EventArgs.Empty)
        Assert.AreEqual("30", Calc().TextBox1.Text)
        Assert.AreEqual("", Calc().TextBox3.Text)
    End Sub

    <Test>
    Public Sub StandardAndScientificModes()
        ' In the starting mode the converter button is expected 6 pixels right of the options
        ' button.
        Assert.AreEqual(Calc().optionbut.Bounds.Right + 6, Calc().uniconbutton.Bounds.X)
        ' Standard mode narrows the window, hides Button33 and the trigonometry menu and makes
        ' Button34 taller; scientific mode undoes all of these.
        Calc().standard.PerformClick()
        Assert.AreEqual(280, Calc().Width)
        Assert.IsFalse(Calc().Button33.Visible)
        Assert.AreEqual(90, Calc().Button34.Height)
        Assert.IsFalse(Calc().trigomenu.Visible)
        Calc().scientific.PerformClick()
        Assert.AreEqual(580, Calc().Width)
        Assert.IsTrue(Calc().Button33.Visible)
        Assert.AreEqual(44, Calc().Button34.Height)
    End Sub

    <Test>
    Public Sub ModesFromTheOpenVariablesAndLogPanels()
        ' Open panels change the expected sizes: scientific keeps the variables width, and
        ' standard from an open log panel also sets the height and GroupBox6's width.
        Calc().Button41.PerformClick()
        Calc().scientific.PerformClick()
        Assert.AreEqual(865, Calc().Width)
        Calc().Button23.PerformClick()
        Pump()
        Calc().standard.PerformClick()
        Assert.AreEqual(280, Calc().Width)
        Assert.AreEqual(390, Calc().Height)
        Assert.AreEqual(559, Calc().GroupBox6.Width)
    End Sub
End Class
