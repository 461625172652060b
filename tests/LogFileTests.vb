Imports System.IO

''' <summary>
''' Covers save, open, recent-file slots and the save question, using real files in a temporary
''' folder.
''' </summary>
Public Class LogFileTests
    Inherits UiTest

    ''' <summary>
    ''' Created by the first LogFile call and removed with its contents after each test.
    ''' </summary>
    Private dir As String

    ''' <summary>Writes a log file holding its own name and gives its path.</summary>
    Private Function LogFile(ByVal name As String) As String
        If dir Is Nothing Then
            dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
            Directory.CreateDirectory(dir)
        End If
        Dim p = Path.Combine(dir, name)
        ' The file holds its own name, so opened logs can be told apart and appended lines seen
        ' after it.
        File.WriteAllText(p, name)
        Return p
    End Function

    ''' <summary>Opens a file through the open dialog's OK, as the dialog raises it.</summary>
    Private Sub Open(ByVal file As String)
        Calc().OpenFileDialog1.FileName = file
        ' Calls the dialog's OnFileOk directly, so the FileOk handler runs without the dialog
        ' being shown.
        Raise(Calc().OpenFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
    End Sub

    Private Function Slots() As String()
        Dim c = Calc()
        ' The five recent-file menu items, read in menu order, with the newest first as the tests
        ' expect.
        Return {c.EmptyToolStripMenuItem.Text, c.EmptyToolStripMenuItem1.Text, c.EmptyToolStripMenuItem2.Text, c.EmptyToolStripMenuItem3.Text, c.EmptyToolStripMenuItem4.Text}
    End Function

    <TearDown>
    Public Sub RemoveFiles()
        If dir IsNot Nothing Then Directory.Delete(dir, True)
        dir = Nothing
    End Sub

    <Test>
    Public Sub SaveAsThenSaveWritesTheLogAndMarksTheTitle()
        Dim file = LogFile("a.vbtlog")
        Press("1+2=")
        ' Lets pending timer events run before the caption is checked for the unsaved mark.
        Pump(700)
        Assert.AreEqual("ZalvaTix 1.0(*)", Calc().Text)
        Calc().SaveFileDialog1.FileName = file
        Raise(Calc().SaveFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
        ' Save As replaces the file's old content with the log.
        Assert.AreEqual("1 + 2 = 3" & vbCrLf, IO.File.ReadAllText(file))
        Press("3x3=")
        ' Save writes the whole log to the same file, so both lines are there and the mark is
        ' gone.
        Calc().SaveToolStripMenuItem.PerformClick()
        Assert.AreEqual("1 + 2 = 3" & vbCrLf & "3 x 3 = 9" & vbCrLf, IO.File.ReadAllText(file))
        Pump(700)
        Assert.AreEqual("ZalvaTix 1.0", Calc().Text)
    End Sub

    <Test>
    Public Sub OpenLoadsALogAndRefusesOtherExtensions()
        Open(LogFile("b.vbtlog"))
        Assert.AreEqual("b.vbtlog", Calc().TextBox4.Text)
        ' A .txt file is refused with a single message and the shown log is kept.
        Open(LogFile("c.txt"))
        Assert.AreEqual("b.vbtlog", Calc().TextBox4.Text)
        StringAssert.Contains("INVALID EXTENTION", Messages.Single())
    End Sub

    <Test>
    Public Sub RecentFilesComeNewestFirstAndRotateOnUse()
        ' Six files for five slots, so the oldest, 1.vbtlog, must fall off.
        Dim files = (From n In {"1", "2", "3", "4", "5", "6"} Select LogFile(n & ".vbtlog")).ToArray()
        For Each f In files
            Open(f)
        Next
        CollectionAssert.AreEqual({files(5), files(4), files(3), files(2), files(1)}, Slots())
        ' The third slot holds 4.vbtlog; using it moves it to the front and shifts the ones before
        ' it down: 4, 6, 5, 3, 2.
        Calc().EmptyToolStripMenuItem2.PerformClick()
        CollectionAssert.AreEqual({files(3), files(5), files(4), files(2), files(1)}, Slots())
        Assert.AreEqual("4.vbtlog", Calc().TextBox4.Text)
        ' The fifth slot now holds 2.vbtlog, which moves to the front: 2, 4, 6, 5, 3.
        Calc().EmptyToolStripMenuItem4.PerformClick()
        CollectionAssert.AreEqual({files(1), files(3), files(5), files(4), files(2)}, Slots())
    End Sub

    <Test>
    Public Sub SavingAfterOpeningARecentFileWritesThatFile()
        Dim files = (From n In {"1", "2", "3", "4", "5"} Select LogFile(n & ".vbtlog")).ToArray()
        ' Each round reopens all five files, so the slots are full again, and the path is read
        ' before the click rotates the slots.
        For Each slot In {3, 4}
            For Each f In files
                Open(f)
            Next
            Dim opened = Slots()(slot)
            If slot = 3 Then Calc().EmptyToolStripMenuItem3.PerformClick() Else Calc().EmptyToolStripMenuItem4.PerformClick()
            Press("8-1=")
            Calc().SaveToolStripMenuItem.PerformClick()
            StringAssert.EndsWith("8 - 1 = 7" & vbCrLf, File.ReadAllText(opened))
            Assert.AreEqual(1, (From f In files Where File.ReadAllText(f).Contains("8 - 1")).Count())
            ' Restores the file's content so the count of one still holds in the next round.
            File.WriteAllText(opened, Path.GetFileName(opened))
        Next
    End Sub

    <Test>
    Public Sub ARecentFileOpensWhateverTheSaveQuestion()
        Dim a = LogFile("a.vbtlog"), b = LogFile("b.vbtlog")
        Open(a)
        Open(b)
        ' With a freshly opened log no save question is asked before a recent file opens.
        Calc().EmptyToolStripMenuItem1.PerformClick()
        Assert.AreEqual("a.vbtlog", Calc().TextBox4.Text)
        CollectionAssert.IsEmpty(Messages)
        Press("1+1=")
        ' After a calculation the question is asked; even with No the recent file opens.
        Answer = DialogResult.No
        Calc().EmptyToolStripMenuItem1.PerformClick()
        Assert.AreEqual("b.vbtlog", Calc().TextBox4.Text)
        CollectionAssert.AreEqual({"Would you like to save your log?"}, Messages)
    End Sub

    <Test>
    Public Sub AnsweringYesSavesThenOpensEveryRecentSlot()
        Dim files = (From n In {"1", "2", "3", "4", "5"} Select LogFile(n & ".vbtlog")).ToArray()
        For Each f In files
            Open(f)
        Next
        Dim items = {Calc().EmptyToolStripMenuItem, Calc().EmptyToolStripMenuItem1, Calc().EmptyToolStripMenuItem2, Calc().EmptyToolStripMenuItem3, Calc().EmptyToolStripMenuItem4}
        ' b opened last, so it is the log's file before the first slot is used.
        Dim current = files(4)
        For i = 0 To 4
            Dim opened = Slots()(i)
            Press("1+" & i & "=")
            ' Answer is still Yes, so the log is saved to the current file before the slot's file
            ' opens.
            items(i).PerformClick()
            StringAssert.EndsWith("1 + " & i & " = " & (i + 1) & vbCrLf, File.ReadAllText(current))
            ' StartsWith because files opened earlier in the loop have had lines appended after
            ' their name.
            StringAssert.StartsWith(Path.GetFileName(opened), Calc().TextBox4.Text)
            current = opened
        Next
    End Sub

    <Test>
    Public Sub OpenAsksToSaveThenShowsTheDialogAndACancelKeepsTheLogsFile()
        Dim a = LogFile("a.vbtlog"), b = LogFile("b.vbtlog")
        Open(a)
        Open(b)
        Calc().EmptyToolStripMenuItem1.PerformClick()
        For Each answer In {DialogResult.Yes, DialogResult.No}
            Press("1+1=")
            Me.Answer = answer
            ' Closing the open dialog cancels it, and the cleared OnDialog shows the dialog did
            ' open.
            OnDialog = Sub(f) f.Close()
            Calc().opentool.PerformClick()
            Assert.IsNull(OnDialog)
        Next
        ' Only the Yes round saved, so a has its name and one line.
        Assert.AreEqual("a.vbtlog" & "1 + 1 = 2" & vbCrLf, File.ReadAllText(a))
        Calc().SaveToolStripMenuItem.PerformClick()
        ' A cancelled open keeps a as the log's file, so Save writes both lines there and b stays
        ' untouched.
        Assert.AreEqual("a.vbtlog" & "1 + 1 = 2" & vbCrLf & "1 + 1 = 2" & vbCrLf, File.ReadAllText(a))
        Assert.AreEqual("b.vbtlog", File.ReadAllText(b))
    End Sub

    <Test>
    Public Sub MissingRecentFilesAreDroppedAndClearEmptiesTheList()
        Dim a = LogFile("a.vbtlog"), b = LogFile("b.vbtlog")
        Open(a)
        Open(b)
        File.Delete(b)
        ' Gives the program time to notice the deleted file; a then moves into the first slot.
        Pump(1200)
        CollectionAssert.AreEqual({a, "(Empty)", "(Empty)", "(Empty)", "(Empty)"}, Slots())
        Assert.IsFalse(Calc().EmptyToolStripMenuItem1.Visible)
        ' Clearing leaves every slot empty and the first one disabled.
        Calc().clearrecent.PerformClick()
        Pump(700)
        Assert.AreEqual("(Empty)", Slots()(0))
        Assert.IsFalse(Calc().EmptyToolStripMenuItem.Enabled)
    End Sub
End Class
