Imports System.IO
Imports System.Net

Public Class StartTests
    Inherits UiTest

    <Test>
    Public Sub FirstStartRunsTheWizardAndOpensInItsLanguage()
        ' Fresh sets Frst to True; False here makes the next Calc open the wizard, so its answer
        ' is queued first.
        My.Settings.Frst = False
        OnDialog = Sub(f)
                       Dim w = DirectCast(f, ZalvaTix.Wizard)
                       w.french.Checked = True
                       w.no.Checked = True
                       w.no1.Checked = True
                       w.Button1.PerformClick()
                   End Sub
        Assert.AreEqual("Calculatrice ZenvaVel 1.0", Calc().Text)
        Assert.AreEqual("Nombres", Calc().GroupBox1.Text)
        Assert.IsTrue(My.Settings.Frst)
        Assert.IsFalse(My.Settings.update)
        Assert.IsFalse(My.Settings.Shell)
        Assert.IsTrue(My.Settings.Shortcuts)
        ' Reload proves the chosen language was saved.
        My.Settings.Reload()
        Assert.AreEqual("French", My.Settings.Language)
    End Sub

    <Test>
    Public Sub ALogNamedOnTheCommandLineOpensAtStart()
        Dim file = Path.GetTempFileName()
        IO.File.WriteAllText(file, "6 / 3 = 2" & vbCrLf)
        ' A quoted path to a readable log opens it, with the log panel shown.
        SetCommandLine("""" & file & """")
        Assert.AreEqual("6 / 3 = 2" & vbCrLf, Calc().TextBox4.Text)
        Assert.AreEqual(640, Calc().Height)
        IO.File.Delete(file)
        ' Clears the default instance so the next Calc starts the calculator again with the new
        ' command line.
        My.MyProject.Forms.calculator = Nothing
        ' The file is deleted by now, so the calculator is expected to show anyway with one
        ' message.
        SetCommandLine(file)
        Assert.IsTrue(Calc().Visible)
        StringAssert.StartsWith("Invalid log file", Messages.Single())
    End Sub

    <Test>
    Public Sub ShellIntegrationRegistersTheLogFiles()
        My.Settings.Shell = True
        Calc()
        Assert.AreEqual("vbtlogfile", Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(".vbtlog").GetValue(""))
        StringAssert.EndsWith("App.exe"" ""%1""", Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("vbtlogfile\Shell\Open\command").GetValue(""))
    End Sub

    ''' <summary>Serves the given version number on this machine and points UpdateUrl at it.</summary>
    Private Function Serve(ByVal version As String) As HttpListener
        ' Port 0 lets the system choose a free port; the listener is stopped so the HTTP listener
        ' can take it.
        Dim port = New Sockets.TcpListener(IPAddress.Loopback, 0)
        port.Start()
        Dim url = "http://127.0.0.1:" & CType(port.LocalEndpoint, IPEndPoint).Port & "/"
        port.Stop()
        My.Settings("UpdateUrl") = url & "version.txt"
        Dim server As New HttpListener()
        ' With no version the listener is never started, so nothing answers at the URL.
        If version Is Nothing Then Return server
        server.Prefixes.Add(url)
        server.Start()
        Dim answer As AsyncCallback = Nothing
        ' Each answered request starts waiting for the next; the exception raised once the
        ' listener is closed ends the chain silently.
        answer = Sub(r)
                     Try
                         Dim context = server.EndGetContext(r)
                         Dim body = Text.Encoding.ASCII.GetBytes(version & vbLf)
                         context.Response.OutputStream.Write(body, 0, body.Length)
                         context.Response.Close()
                         server.BeginGetContext(answer, Nothing)
                     Catch ex As Exception
                     End Try
                 End Sub
        server.BeginGetContext(answer, Nothing)
        Return server
    End Function

    Private Sub WaitForCheck()
        ' Waits up to ten seconds while TXT reports busy, then a little more so the resulting
        ' message box is answered.
        Dim until = Date.Now.AddSeconds(10)
        Do
            Pump(100)
        Loop While Calc().TXT.IsBusy AndAlso Date.Now < until
        Pump(300)
    End Sub

    <Test>
    Public Sub StartAnnouncesANewerVersionOnly()
        ' 2.0 is newer than the running 1.0, so the check at start announces it.
        Using server = Serve("2.0")
            My.Settings.update = True
            Calc()
            WaitForCheck()
            CollectionAssert.AreEqual({"Version 2.0 is available!"}, Messages)
        End Using
    End Sub

    <Test>
    Public Sub TheSameVersionIsToldOnlyOnDemand()
        ' The same version is silent at start and told only by ToolStripButton1.
        Using server = Serve("1.0")
            My.Settings.update = True
            Calc()
            WaitForCheck()
            CollectionAssert.IsEmpty(Messages)
            Calc().ToolStripButton1.PerformClick()
            WaitForCheck()
            CollectionAssert.AreEqual({"You have the newest version"}, Messages)
        End Using
    End Sub

    <Test>
    Public Sub NoAnswerIsSilentAtStartAndToldOnDemand()
        ' An unreachable server is silent at start and reported only on demand.
        Using server = Serve(Nothing)
            My.Settings.update = True
            Calc()
            WaitForCheck()
            CollectionAssert.IsEmpty(Messages)
            Calc().ToolStripButton1.PerformClick()
            WaitForCheck()
            CollectionAssert.AreEqual({"Cannot reach the update server"}, Messages)
        End Using
    End Sub
End Class
