''' <summary>
''' Drives the calculator's modal value dialogs, options window, language switch and unit converter
''' through UiTest. Each dialog test sets OnDialog before clicking the button that opens the dialog,
''' so the answerer timer runs that action once on the modal form; the action sets controls and
''' clicks a button. Results are then read back from the calculator's text boxes, list box and
''' caption, from My.Settings, and from the message texts the answerer records. The converter is
''' opened without OnDialog and driven directly through its default instance, which each test hides
''' when done.
''' </summary>
Public Class DialogTests
    Inherits UiTest

    ''' <summary>
    ''' Queues an action for the next modal form: cast it to Power, set the exponent, click Button1.
    ''' It must be set before the click that opens the dialog, and another modal form appearing
    ''' first would fail the cast.
    ''' </summary>
    Private Sub SetPower(ByVal n As Decimal)
        OnDialog = Sub(f)
                       Dim p = DirectCast(f, ZalvaTix.Power)
                       p.NumericUpDown1.Value = n
                       p.Button1.PerformClick()
                   End Sub
    End Sub

    ''' <summary>
    ''' Opens the converter by the calculator's button and fills its type, units and value by
    ''' setting the controls directly. No OnDialog is set here, so the click has to return without
    ''' waiting on a modal form. The default instance is returned and stays alive after Hide.
    ''' </summary>
    Private Function OpenUnicon(ByVal type As String, ByVal fromUnit As String, ByVal toUnit As String, ByVal value As String) As ZalvaTix.Unicon
        Calc().uniconbutton.PerformClick()
        Dim u = My.MyProject.Forms.Unicon
        u.ComboBox1.SelectedItem = type
        u.ComboBox2.SelectedItem = fromUnit
        u.ComboBox3.SelectedItem = toUnit
        u.TextBox1.Text = value
        Return u
    End Function

    <Test>
    Public Sub PowerRaisesTheOperand()
        Press("2")
        ' 2 raised to 3 gives 8.
        SetPower(3)
        Calc().Button31.PerformClick()
        Assert.AreEqual("8", Calc().TextBox1.Text)
        ' 8 + 3 = 11, and raising that result to 2 gives 121, with TextBox3 and sym expected to be
        ' emptied.
        Press("+3=")
        SetPower(2)
        Calc().Button31.PerformClick()
        Assert.AreEqual({"121", "", ""}, {Calc().TextBox1.Text, Calc().TextBox3.Text, Calc().sym.Text})
    End Sub

    <Test>
    Public Sub CancelledPowerLeavesTheOperand()
        Press("2")
        ' Button2 cancels; the operand must keep its 2.
        OnDialog = Sub(f) DirectCast(f, ZalvaTix.Power).Button2.PerformClick()
        Calc().Button31.PerformClick()
        Assert.AreEqual("2", Calc().TextBox1.Text)
        ' The cancel flag is expected back at False, so the next power below runs normally and 2
        ' raised to 3 still gives 8.
        Assert.IsFalse(My.Settings.PwrCancel)
        SetPower(3)
        Calc().Button31.PerformClick()
        Assert.AreEqual("8", Calc().TextBox1.Text)
    End Sub

    <Test>
    Public Sub RootTakesTheNthRoot()
        Press("27")
        OnDialog = Sub(f)
                       Dim r = DirectCast(f, ZalvaTix.Root)
                       ' The 3rd root of 27 is 3.
                       r.NumericUpDown1.Value = 3
                       r.Button1.PerformClick()
                   End Sub
        Calc().Button32.PerformClick()
        Assert.AreEqual("3", Calc().TextBox1.Text)
    End Sub

    <Test>
    Public Sub RootOfNegativeNumberIsRefusedWithoutDialog()
        Press("5")
        Calc().Button33.PerformClick()
        ' Any dialog would be closed and OnDialog cleared; finding it still set shows no modal
        ' form opened.
        OnDialog = Sub(f) f.Close()
        Calc().Button32.PerformClick()
        Assert.IsNotNull(OnDialog)
        Assert.AreEqual({"Cannot apply root of negative number"}, Messages)
        Assert.AreEqual("-5", Calc().TextBox1.Text)
    End Sub

    <Test>
    Public Sub ChangeSignNegatesOperandOrResult()
        Press("5")
        Calc().Button33.PerformClick()
        Assert.AreEqual("-5", Calc().TextBox1.Text)
        ' -5 + 3 = -2, and changing the sign of the result gives 2 with TextBox2 and TextBox3
        ' emptied.
        Press("+3=")
        Calc().Button33.PerformClick()
        Assert.AreEqual({"2", "", ""}, {Calc().TextBox1.Text, Calc().TextBox2.Text, Calc().TextBox3.Text})
    End Sub

    <Test>
    Public Sub VarDialogAddsTypedValue()
        OnDialog = Sub(f)
                       Dim v = DirectCast(f, ZalvaTix.Var)
                       ' Value is a Decimal, hence the D suffix; the list is expected to show 2.5.
                       v.NumericUpDown1.Value = 2.5D
                       v.Button1.PerformClick()
                   End Sub
        Calc().Button35.PerformClick()
        Assert.AreEqual({"2.5"}, Calc().ListBox1.Items)
    End Sub

    <Test>
    Public Sub OptionsSaveShortcutsAndFrench()
        ' The calculator is shown first, so the settings below are changed after it has loaded,
        ' and the dialog is expected to show them.
        Calc()
        My.Settings.Shortcuts = True
        My.Settings.Shell = True
        Dim shown As Object() = Nothing
        OnDialog = Sub(f)
                       Dim o = DirectCast(f, ZalvaTix.Options)
                       ' Captured before the boxes are changed, to check what the dialog showed on
                       ' opening.
                       shown = {o.CheckBox1.Checked, o.CheckBox2.Checked, o.CheckBox3.Checked, o.ComboBox1.Text}
                       o.CheckBox1.Checked = False
                       o.CheckBox3.Checked = False
                       o.ComboBox1.SelectedItem = "French"
                       o.Button1.PerformClick()
                   End Sub
        Calc().optionbut.PerformClick()
        Assert.AreEqual({True, True, True, "English"}, shown)
        StringAssert.StartsWith("Calculatrice ZenvaVel", Calc().Text)
        ' Reload reads the stored settings again, so the check proves they were saved and not only
        ' held in memory.
        My.Settings.Reload()
        Assert.AreEqual({False, False, "French"}, {My.Settings.Shortcuts, My.Settings.Shell, My.Settings.Language})
    End Sub

    <Test>
    Public Sub OptionsCancelChangesNothing()
        ' Kept to prove Cancel leaves the caption as it was.
        Dim caption = Calc().Text
        Dim shown As Object() = Nothing
        OnDialog = Sub(f)
                       Dim o = DirectCast(f, ZalvaTix.Options)
                       o.CheckBox1.Checked = True
                       o.ComboBox1.SelectedItem = "Norsk"
                       o.Button2.PerformClick()
                   End Sub
        Calc().optionbut.PerformClick()
        Assert.AreEqual({False, "English", caption}, {My.Settings.Shortcuts, My.Settings.Language, Calc().Text})
        ' Reopening shows the stored values again, not what was left at Cancel.
        OnDialog = Sub(f)
                       Dim o = DirectCast(f, ZalvaTix.Options)
                       shown = {o.CheckBox1.Checked, o.ComboBox1.Text}
                       o.Button2.PerformClick()
                   End Sub
        Calc().optionbut.PerformClick()
        Assert.AreEqual({False, "English"}, shown)
    End Sub

    <Test>
    Public Sub LanguageSetsEveryWindowCaption()
        Dim v = My.Settings.Version
        Dim f = My.MyProject.Forms
        ' French runs before Norsk, so every Norsk caption has to overwrite a French one.
        Calc().French()
        Calc().Norsk()
        ' Reading a form from My.MyProject.Forms creates its default instance if there is none
        ' yet, so windows never opened are checked as well.
        Assert.AreEqual({"ZenvaVel Kalkulator " & v, "Instillinger", "ZenvaVel Enhet Konverter", "ZenvaVel Kalkulator Hjelp", "Om ZenvaVel Kalkulator " & v, "Velg Din Verdi", "Velg Din Verdi", "Velg Din Verdi", "Velg Din Verdi"},
                        {Calc().Text, f.Options.Text, f.Unicon.Text, f.Help.Text, f.About.Text, f.Power.Text, f.Root.Text, f.Var.Text, f.Var.Label1.Text})
        Calc().English()
        Assert.AreEqual({"ZalvaTix " & v, "-Options-", "ZenvaVel Unit Converter", "ZalvaTix Help", "About ZalvaTix " & v, "-Select Your Value-", "-Select Your Value-", "-Select Your Value-"},
                        {Calc().Text, f.Options.Text, f.Unicon.Text, f.Help.Text, f.About.Text, f.Power.Text, f.Root.Text, f.Var.Text})
    End Sub

    <Test>
    Public Sub UniconConvertsAndSendsEverywhere()
        Dim u = OpenUnicon("Length", "km", "m", "1")
        Assert.AreEqual("1000", u.TextBox2.Text)
        ' Button2, Button3 and Button4 send the result to the screen, memory and variable list, as
        ' the checks below expect.
        u.Button2.PerformClick()
        u.Button3.PerformClick()
        u.Button4.PerformClick()
        u.Hide()
        Assert.AreEqual({"1000", "1000"}, {Calc().TextBox1.Text, Calc().TextBox5.Text})
        Assert.AreEqual(1000.0, My.Settings.mem)
        Assert.AreEqual({"1000"}, Calc().ListBox1.Items)
    End Sub

    <Test>
    Public Sub UniconSendToScreenFollowsActiveOperand()
        ' With 5 and an operator entered, the sent value goes into the second operand instead of
        ' the first.
        Press("5+")
        Dim u = OpenUnicon("Length", "km", "m", "2")
        u.Button2.PerformClick()
        Assert.AreEqual({"5", "2000"}, {Calc().TextBox1.Text, Calc().TextBox2.Text})
        ' After =, sending replaces the result: only TextBox1 keeps a value and eq is expected
        ' False.
        Press("=")
        u.Button2.PerformClick()
        u.Hide()
        Assert.AreEqual({"2000", "", "", ""}, {Calc().TextBox1.Text, Calc().TextBox2.Text, Calc().TextBox3.Text, Calc().sym.Text})
        Assert.IsFalse(My.Settings.eq)
    End Sub

    <Test>
    Public Sub UniconTemperatureAndSwitch()
        ' 100 °C is 212 °F.
        Dim u = OpenUnicon("Temperature", "°C", "°F", "100")
        Assert.AreEqual("212", u.TextBox2.Text)
        ' Button1 swaps the units and converts 100 again, now from °F: (100 - 32) * 5 / 9 =
        ' 37.77…, compared through CStr so the text matches a Double's formatting.
        u.Button1.PerformClick()
        Dim r = {u.ComboBox2.Text, u.ComboBox3.Text, u.TextBox2.Text}
        u.Hide()
        Assert.AreEqual({"°F", "°C", CStr((100 - 32) * 5 / 9)}, r)
    End Sub

    <Test>
    Public Sub UniconWithoutNumberSendsNothing()
        Dim memShown = Calc().TextBox5.Text
        ' An empty value and a non-number both give no result, so none of the three sends may
        ' change anything.
        For Each value In {"", "abc"}
            Dim u = OpenUnicon("Length", "km", "m", value)
            Assert.AreEqual("", u.TextBox2.Text)
            u.Button2.PerformClick()
            u.Button3.PerformClick()
            u.Button4.PerformClick()
            u.Hide()
        Next
        ' Lets the answerer catch the last message box before counting.
        Pump()
        ' Two values times three send buttons give six messages.
        Assert.AreEqual(Enumerable.Repeat("No value found", 6), Messages)
        Assert.AreEqual({"", memShown, "0"}, {Calc().TextBox1.Text, Calc().TextBox5.Text, CStr(My.Settings.mem)})
        Assert.IsEmpty(Calc().ListBox1.Items)
    End Sub

    <Test>
    Public Sub HelpAndAboutShowCurrentLanguageAndClose()
        Calc().French()
        Dim captions As New List(Of String)
        For Each b In {Calc().helpbut, Calc().aboutbutton}
            OnDialog = Sub(f)
                           captions.Add(f.Text)
                           ' Find searches nested controls too; the first Button1 found closes the
                           ' dialog.
                           DirectCast(f.Controls.Find("Button1", True)(0), Button).PerformClick()
                       End Sub
            b.PerformClick()
        Next
        Assert.AreEqual({"Aide Calculatrice ZenvaVel", "A Propos De La Calculatrice ZenvaVel " & My.Settings.Version}, captions)
        ' Or needs both windows hidden for the check to pass.
        Assert.IsFalse(My.MyProject.Forms.Help.Visible Or My.MyProject.Forms.About.Visible)
    End Sub
End Class
