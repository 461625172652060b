Imports System.Runtime.InteropServices
Imports System.Reflection

''' <summary>
''' What every test stands on: fresh settings, a new calculator default instance shown as the
''' program shows it, and a timer that answers the modal message boxes and dialogs the code opens,
''' so no test waits on one.
''' </summary>
Public MustInherit Class UiTest
    <DllImport("__Internal")> Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Protected Messages As New List(Of String)
    ''' <summary>How the next message boxes are answered (Yes, No or OK).</summary>
    Protected Answer As DialogResult = DialogResult.Yes
    ''' <summary>Run on a modal dialog of the program when it opens (set its values, click a button).</summary>
    Protected OnDialog As Action(Of Form)
    Private WithEvents answerer As Timer

    ''' <summary>Sets what Command() returns to the program: the arguments after the exe.</summary>
    Protected Shared Sub SetCommandLine(ByVal ParamArray args As String())
        Dim all As New List(Of String) From {"App.exe"}
        all.AddRange(args)
        mono_runtime_set_main_args(all.Count, all.ToArray())
    End Sub

    <SetUp>
    Public Sub Fresh()
        Messages.Clear()
        Answer = DialogResult.Yes
        OnDialog = Nothing
        SetCommandLine()
        My.Settings.Reset()
        My.Settings.Frst = True
        My.MyProject.Forms.calculator = Nothing
        answerer = New Timer() With {.Interval = 50}
        answerer.Start()
    End Sub

    <TearDown>
    Public Sub Done()
        answerer.Stop()
        For Each f As Form In New ArrayList(Application.OpenForms)
            If f.Visible AndAlso Not TypeOf f Is ZalvaTix.calculator Then f.Hide()
        Next
    End Sub

    ''' <summary>The calculator's default instance, shown, so that its buttons click.</summary>
    Protected Function Calc() As ZalvaTix.calculator
        Dim c = My.MyProject.Forms.calculator
        If Not c.Visible Then
            c.Show()
            Application.DoEvents()
        End If
        Return c
    End Function

    ''' <summary>Lets the program's timers and pending events run for a while.</summary>
    Protected Shared Sub Pump(Optional ByVal ms As Integer = 300)
        Dim until = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Clicks the buttons whose captions are given, on the calculator.</summary>
    Protected Sub Press(ByVal ParamArray keys As String())
        Dim c = Calc()
        Dim byText As New Dictionary(Of String, Button)
        For Each b In {c.Button1, c.Button2, c.Button3, c.Button4, c.Button5, c.Button6, c.Button7, c.Button8, c.Button9, c.Button10, c.Button11, c.Button12, c.Button13, c.Button14, c.Button15, c.Button16}
            byText(b.Text) = b
        Next
        For Each k In keys
            For Each ch In k
                byText(ch.ToString()).PerformClick()
            Next
        Next
    End Sub

    ''' <summary>Raises a protected On... event method of a control, as the toolkit does.</summary>
    Protected Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Private Sub answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerer.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing Then
                Dim act = OnDialog
                OnDialog = Nothing
                act(f)
            End If
        Next
    End Sub
End Class
