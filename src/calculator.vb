Namespace ZalvaTix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class calculator
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run before the body of New, so these values are set before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Private val3 As Double = 0
    Private res As Boolean = False
    Private result As String = ""
    ''' <summary>
    ''' No initializer, so this starts as Nothing, not "". Concatenating with &amp; treats Nothing
    ''' as empty, but calling members such as Length on it throws until it is assigned.
    ''' </summary>
    Private log As String
    Private varon As Boolean = False
    ''' <summary>
    ''' Public, so code outside this class can read or change it. It starts True.
    ''' </summary>
    Public saved As Boolean = True
    Private down As Boolean = False
    ''' <summary>
    ''' Starts as Nothing, like log. Test it with String.IsNullOrEmpty rather than comparing to ""
    ''' before treating it as a file location.
    ''' </summary>
    Private path As String
    ''' <summary>
    ''' Starts as Nothing as well, and needs the same check before use.
    ''' </summary>
    Private selpath As String
    Private sta As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, every control field is Nothing and no
    ''' Handles-clause handler is attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Mono lays the tool strip out wrongly when the window is first shown: the items it takes back
    ''' from the overflow keep their places in it and cover the first items. Laying it out again puts
    ''' them in place.
    ''' </summary>
    Private Sub calculator_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ToolStrip1.PerformLayout()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws, so the form's own window and resources are always released.
        Try
            ' Managed components are released only when disposing is True. On the finalizer path
            ' (False) other managed objects may already be finalized and must not be touched. The
            ' null check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call comes last so the base class tears down the window only after the
            ' components owned here are gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
