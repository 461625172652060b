Imports System.IO

''' <summary>
''' Close and the other Exit end the process (End), so these tests run the calculator in a child
''' process: this assembly itself, started with a scenario, answering the save question as told.
''' </summary>
Public Class ExitTests
    Inherits UiTest

    Public Shared Function Main(ByVal args As String()) As Integer
        Dim t As New ExitTests()
        t.Fresh()
        t.Answer = If(args(1) = "No", DialogResult.No, DialogResult.Yes)
        Dim c = t.Calc()
        c.OpenFileDialog1.FileName = args(2)
        Raise(c.OpenFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
        c.SaveFileDialog1.FileName = args(2)
        Raise(c.SaveFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
        t.Press("1+1=")
        If args(0) = "close" Then c.ExitToolStripMenuItem.PerformClick() Else c.ExitToolStripMenuItem2.PerformClick()
        Return 1
    End Function

    ''' <summary>Runs a scenario in a new home; gives the log file's text and the stored settings.</summary>
    Private Shared Function Run(ByVal ParamArray scenario As String()) As String()
        Dim home = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(home)
        Dim log = Path.Combine(home, "a.vbtlog")
        File.WriteAllText(log, "2 x 2 = 4" & vbCrLf)
        Dim psi As New ProcessStartInfo("mono", """" & GetType(ExitTests).Assembly.Location & """ " & String.Join(" ", scenario) & " """ & log & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("HOME") = home
        Using p = Process.Start(psi)
            Assert.IsTrue(p.WaitForExit(60000))
            Assert.AreEqual(0, p.ExitCode)
        End Using
        Dim config = Directory.GetFiles(home, "user.config", SearchOption.AllDirectories)
        Return {File.ReadAllText(log), If(config.Length > 0, File.ReadAllText(config(0)), ""), log}
    End Function

    <Test>
    Public Sub CloseSavesTheLogWhenTheUserSaysYes()
        Dim r = Run("close", "Yes")
        Assert.AreEqual("2 x 2 = 4" & vbCrLf & "1 + 1 = 2" & vbCrLf, r(0))
        StringAssert.Contains("<value>" & r(2) & "</value>", r(1))
    End Sub

    <Test>
    Public Sub CloseWithoutSavingStoresTheRecentFiles()
        Dim r = Run("close", "No")
        Assert.AreEqual("2 x 2 = 4" & vbCrLf, r(0))
        StringAssert.Contains("<value>" & r(2) & "</value>", r(1))
    End Sub

    <Test>
    Public Sub TheOtherExitEndsAtOnce()
        Dim r = Run("exit", "Yes")
        Assert.AreEqual("2 x 2 = 4" & vbCrLf, r(0))
        StringAssert.DoesNotContain(r(2), r(1))
    End Sub
End Class
