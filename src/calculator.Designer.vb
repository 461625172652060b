Namespace ZalvaTix
Partial Class calculator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sym = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowHideLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.TmrLog = New System.Windows.Forms.Timer(Me.components)
        Me.ClearLog = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearLogToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.openmenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.savebutton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.modemenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.optionbut = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.uniconbutton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.logmenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.varmenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.functionsmenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.trigomenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.memmenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.miscmenu = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.helpbut = New System.Windows.Forms.ToolStripButton()
        Me.aboutbutton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.opentool = New System.Windows.Forms.ToolStripMenuItem()
        Me.recenttool = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.clearrecent = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.scientific = New System.Windows.Forms.ToolStripMenuItem()
        Me.standard = New System.Windows.Forms.ToolStripMenuItem()
        Me.shlogtool = New System.Windows.Forms.ToolStripMenuItem()
        Me.clearlogtool = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.copyalltool = New System.Windows.Forms.ToolStripMenuItem()
        Me.shvarmenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.addtool = New System.Windows.Forms.ToolStripMenuItem()
        Me.addftool = New System.Windows.Forms.ToolStripMenuItem()
        Me.addstool = New System.Windows.Forms.ToolStripMenuItem()
        Me.addrtool = New System.Windows.Forms.ToolStripMenuItem()
        Me.vardel = New System.Windows.Forms.ToolStripMenuItem()
        Me.varclear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.pitool = New System.Windows.Forms.ToolStripMenuItem()
        Me.pi2tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.pi3tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.pi4tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.pi6tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.sine = New System.Windows.Forms.ToolStripMenuItem()
        Me.cosine = New System.Windows.Forms.ToolStripMenuItem()
        Me.tangent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.memsave = New System.Windows.Forms.ToolStripMenuItem()
        Me.memload = New System.Windows.Forms.ToolStripMenuItem()
        Me.memclear = New System.Windows.Forms.ToolStripMenuItem()
        Me.deletetool = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctool = New System.Windows.Forms.ToolStripMenuItem()
        Me.cetool = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.tmrRECENT = New System.Windows.Forms.Timer(Me.components)
        Me.TXT = New System.ComponentModel.BackgroundWorker()
        Me.EXE = New System.ComponentModel.BackgroundWorker()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.openmenu, Me.savebutton, Me.ToolStripSeparator15, Me.modemenu, Me.ToolStripSeparator16, Me.optionbut, Me.ToolStripSeparator17, Me.uniconbutton, Me.ToolStripSeparator5, Me.logmenu, Me.varmenu, Me.ToolStripSeparator23, Me.functionsmenu, Me.trigomenu, Me.memmenu, Me.miscmenu, Me.ToolStripSeparator19, Me.helpbut, Me.aboutbutton, Me.ToolStripSeparator29, Me.ToolStripButton7, Me.ToolStripSeparator3, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(574, 25)
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'openmenu
        '
        Me.openmenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.openmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.opentool, Me.recenttool})
        Me.openmenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.openmenu.Name = "openmenu"
        Me.openmenu.Size = New System.Drawing.Size(61, 22)
        Me.openmenu.Text = "Open"
        '
        'opentool
        '
        Me.opentool.Name = "opentool"
        Me.opentool.Size = New System.Drawing.Size(152, 22)
        Me.opentool.Text = "Open"
        '
        'recenttool
        '
        Me.recenttool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmptyToolStripMenuItem, Me.EmptyToolStripMenuItem1, Me.EmptyToolStripMenuItem2, Me.EmptyToolStripMenuItem3, Me.EmptyToolStripMenuItem4, Me.ToolStripSeparator4, Me.clearrecent})
        Me.recenttool.Name = "recenttool"
        Me.recenttool.Size = New System.Drawing.Size(152, 22)
        Me.recenttool.Text = "Recent"
        '
        'EmptyToolStripMenuItem
        '
        Me.EmptyToolStripMenuItem.Name = "EmptyToolStripMenuItem"
        Me.EmptyToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EmptyToolStripMenuItem.Text = "(Empty)"
        '
        'EmptyToolStripMenuItem1
        '
        Me.EmptyToolStripMenuItem1.Name = "EmptyToolStripMenuItem1"
        Me.EmptyToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.EmptyToolStripMenuItem1.Text = "(Empty)"
        '
        'EmptyToolStripMenuItem2
        '
        Me.EmptyToolStripMenuItem2.Name = "EmptyToolStripMenuItem2"
        Me.EmptyToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.EmptyToolStripMenuItem2.Text = "(Empty)"
        '
        'EmptyToolStripMenuItem3
        '
        Me.EmptyToolStripMenuItem3.Name = "EmptyToolStripMenuItem3"
        Me.EmptyToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.EmptyToolStripMenuItem3.Text = "(Empty)"
        '
        'EmptyToolStripMenuItem4
        '
        Me.EmptyToolStripMenuItem4.Name = "EmptyToolStripMenuItem4"
        Me.EmptyToolStripMenuItem4.Size = New System.Drawing.Size(152, 22)
        Me.EmptyToolStripMenuItem4.Text = "(Empty)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(149, 6)
        '
        'clearrecent
        '
        Me.clearrecent.Name = "clearrecent"
        Me.clearrecent.Size = New System.Drawing.Size(152, 22)
        Me.clearrecent.Text = "Clear"
        '
        'savebutton
        '
        Me.savebutton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.savebutton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem})
        Me.savebutton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.savebutton.Name = "savebutton"
        Me.savebutton.Size = New System.Drawing.Size(58, 22)
        Me.savebutton.Text = "Save"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'modemenu
        '
        Me.modemenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.modemenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.scientific, Me.standard})
        Me.modemenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.modemenu.Name = "modemenu"
        Me.modemenu.Size = New System.Drawing.Size(62, 22)
        Me.modemenu.Text = "Mode"
        '
        'scientific
        '
        Me.scientific.CheckState = System.Windows.Forms.CheckState.Checked
        Me.scientific.Checked = True
        Me.scientific.Name = "scientific"
        Me.scientific.Size = New System.Drawing.Size(152, 22)
        Me.scientific.Text = "Scientific"
        '
        'standard
        '
        Me.standard.Name = "standard"
        Me.standard.Size = New System.Drawing.Size(152, 22)
        Me.standard.Text = "Standard"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'optionbut
        '
        Me.optionbut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.optionbut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.optionbut.Name = "optionbut"
        Me.optionbut.Size = New System.Drawing.Size(70, 22)
        Me.optionbut.Text = "Options"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'uniconbutton
        '
        Me.uniconbutton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.uniconbutton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uniconbutton.Name = "uniconbutton"
        Me.uniconbutton.Size = New System.Drawing.Size(121, 22)
        Me.uniconbutton.Text = "Unit Converter"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'logmenu
        '
        Me.logmenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.logmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.shlogtool, Me.clearlogtool, Me.ToolStripSeparator20, Me.copyalltool})
        Me.logmenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.logmenu.Name = "logmenu"
        Me.logmenu.Size = New System.Drawing.Size(48, 22)
        Me.logmenu.Text = "Log"
        '
        'shlogtool
        '
        Me.shlogtool.Name = "shlogtool"
        Me.shlogtool.Size = New System.Drawing.Size(152, 22)
        Me.shlogtool.Text = "Show/Hide"
        '
        'clearlogtool
        '
        Me.clearlogtool.Name = "clearlogtool"
        Me.clearlogtool.Size = New System.Drawing.Size(152, 22)
        Me.clearlogtool.Text = "Clear"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(149, 6)
        '
        'copyalltool
        '
        Me.copyalltool.Name = "copyalltool"
        Me.copyalltool.Size = New System.Drawing.Size(152, 22)
        Me.copyalltool.Text = "Copy All"
        '
        'varmenu
        '
        Me.varmenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.varmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.shvarmenu, Me.ToolStripSeparator22, Me.addtool, Me.addftool, Me.addstool, Me.addrtool, Me.ToolStripSeparator21, Me.vardel, Me.varclear})
        Me.varmenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.varmenu.Name = "varmenu"
        Me.varmenu.Size = New System.Drawing.Size(89, 22)
        Me.varmenu.Text = "Variables"
        '
        'shvarmenu
        '
        Me.shvarmenu.Name = "shvarmenu"
        Me.shvarmenu.Size = New System.Drawing.Size(165, 22)
        Me.shvarmenu.Text = "Show/Hide"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(162, 6)
        '
        'addtool
        '
        Me.addtool.Name = "addtool"
        Me.addtool.Size = New System.Drawing.Size(165, 22)
        Me.addtool.Text = "Add"
        '
        'addftool
        '
        Me.addftool.Name = "addftool"
        Me.addftool.Size = New System.Drawing.Size(165, 22)
        Me.addftool.Text = "Add First Value"
        '
        'addstool
        '
        Me.addstool.Name = "addstool"
        Me.addstool.Size = New System.Drawing.Size(165, 22)
        Me.addstool.Text = "Add Second Value"
        '
        'addrtool
        '
        Me.addrtool.Name = "addrtool"
        Me.addrtool.Size = New System.Drawing.Size(165, 22)
        Me.addrtool.Text = "Add Result"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(162, 6)
        '
        'vardel
        '
        Me.vardel.Name = "vardel"
        Me.vardel.Size = New System.Drawing.Size(165, 22)
        Me.vardel.Text = "Delete Selected"
        '
        'varclear
        '
        Me.varclear.Name = "varclear"
        Me.varclear.Size = New System.Drawing.Size(165, 22)
        Me.varclear.Text = "Clear"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'functionsmenu
        '
        Me.functionsmenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.functionsmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.MinusToolStripMenuItem, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem6, Me.ToolStripMenuItem14, Me.ToolStripSeparator18, Me.ToolStripMenuItem15, Me.ToolStripSeparator26, Me.XToolStripMenuItem, Me.XToolStripMenuItem1})
        Me.functionsmenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.functionsmenu.Name = "functionsmenu"
        Me.functionsmenu.Size = New System.Drawing.Size(171, 22)
        Me.functionsmenu.Text = "Operators/Functions"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem10.Text = "+"
        '
        'MinusToolStripMenuItem
        '
        Me.MinusToolStripMenuItem.Name = "MinusToolStripMenuItem"
        Me.MinusToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.MinusToolStripMenuItem.Text = "-"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem11.Text = "x"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem12.Text = "/"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem14.Text = "="
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem15.Text = "+/-"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(149, 6)
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem.Text = "x^y"
        '
        'XToolStripMenuItem1
        '
        Me.XToolStripMenuItem1.Name = "XToolStripMenuItem1"
        Me.XToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.XToolStripMenuItem1.Text = "root"
        '
        'trigomenu
        '
        Me.trigomenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.trigomenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pitool, Me.pi2tool, Me.pi3tool, Me.pi4tool, Me.pi6tool, Me.ToolStripSeparator25, Me.sine, Me.cosine, Me.tangent})
        Me.trigomenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.trigomenu.Name = "trigomenu"
        Me.trigomenu.Size = New System.Drawing.Size(120, 22)
        Me.trigomenu.Text = "Trigonometry"
        '
        'pitool
        '
        Me.pitool.Name = "pitool"
        Me.pitool.Size = New System.Drawing.Size(152, 22)
        Me.pitool.Text = "Insert π"
        '
        'pi2tool
        '
        Me.pi2tool.Name = "pi2tool"
        Me.pi2tool.Size = New System.Drawing.Size(152, 22)
        Me.pi2tool.Text = "Insert π/2"
        '
        'pi3tool
        '
        Me.pi3tool.Name = "pi3tool"
        Me.pi3tool.Size = New System.Drawing.Size(152, 22)
        Me.pi3tool.Text = "Insert π/3"
        '
        'pi4tool
        '
        Me.pi4tool.Name = "pi4tool"
        Me.pi4tool.Size = New System.Drawing.Size(152, 22)
        Me.pi4tool.Text = "Insert π/4"
        '
        'pi6tool
        '
        Me.pi6tool.Name = "pi6tool"
        Me.pi6tool.Size = New System.Drawing.Size(152, 22)
        Me.pi6tool.Text = "Insert π/6"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(149, 6)
        '
        'sine
        '
        Me.sine.Name = "sine"
        Me.sine.Size = New System.Drawing.Size(152, 22)
        Me.sine.Text = "Sine"
        '
        'cosine
        '
        Me.cosine.Name = "cosine"
        Me.cosine.Size = New System.Drawing.Size(152, 22)
        Me.cosine.Text = "Cosine"
        '
        'tangent
        '
        Me.tangent.Name = "tangent"
        Me.tangent.Size = New System.Drawing.Size(152, 22)
        Me.tangent.Text = "Tangent"
        '
        'memmenu
        '
        Me.memmenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.memmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.memsave, Me.memload, Me.memclear})
        Me.memmenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.memmenu.Name = "memmenu"
        Me.memmenu.Size = New System.Drawing.Size(82, 22)
        Me.memmenu.Text = "Memory"
        '
        'memsave
        '
        Me.memsave.Name = "memsave"
        Me.memsave.Size = New System.Drawing.Size(152, 22)
        Me.memsave.Text = "Save"
        '
        'memload
        '
        Me.memload.Name = "memload"
        Me.memload.Size = New System.Drawing.Size(152, 22)
        Me.memload.Text = "Load"
        '
        'memclear
        '
        Me.memclear.Name = "memclear"
        Me.memclear.Size = New System.Drawing.Size(152, 22)
        Me.memclear.Text = "Clear"
        '
        'miscmenu
        '
        Me.miscmenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.miscmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.deletetool, Me.ToolStripSeparator27, Me.Ctool, Me.cetool})
        Me.miscmenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.miscmenu.Name = "miscmenu"
        Me.miscmenu.Size = New System.Drawing.Size(55, 22)
        Me.miscmenu.Text = "Misc"
        '
        'deletetool
        '
        Me.deletetool.Name = "deletetool"
        Me.deletetool.Size = New System.Drawing.Size(152, 22)
        Me.deletetool.Text = "Delete"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(149, 6)
        '
        'Ctool
        '
        Me.Ctool.Name = "Ctool"
        Me.Ctool.Size = New System.Drawing.Size(152, 22)
        Me.Ctool.Text = "Clear"
        '
        'cetool
        '
        Me.cetool.Name = "cetool"
        Me.cetool.Size = New System.Drawing.Size(152, 22)
        Me.cetool.Text = "Clear All"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'helpbut
        '
        Me.helpbut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.helpbut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.helpbut.Name = "helpbut"
        Me.helpbut.Size = New System.Drawing.Size(46, 22)
        Me.helpbut.Text = "Help"
        '
        'aboutbutton
        '
        Me.aboutbutton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.aboutbutton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.aboutbutton.Name = "aboutbutton"
        Me.aboutbutton.Size = New System.Drawing.Size(56, 22)
        Me.aboutbutton.Text = "About"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripButton7.Text = "Channel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButton1.Text = "Update"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.sym)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 28)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(258, 96)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Screen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "="
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(24, 68)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(228, 20)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'sym
        '
        Me.sym.Location = New System.Drawing.Point(6, 42)
        Me.sym.Name = "sym"
        Me.sym.Size = New System.Drawing.Size(16, 16)
        Me.sym.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(24, 42)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(228, 20)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(24, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(228, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 182)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Numbers"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(86, 138)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(36, 34)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "."
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(6, 138)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(76, 34)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "0"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(86, 98)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(36, 34)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(46, 98)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 34)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 98)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 34)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(86, 58)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(36, 34)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(46, 58)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(36, 34)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 58)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(36, 34)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(86, 18)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(36, 34)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "9"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(46, 18)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(36, 34)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(6, 18)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(36, 34)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button33)
        Me.GroupBox2.Controls.Add(Me.Button34)
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Location = New System.Drawing.Point(140, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(124, 182)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Operators"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(6, 138)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(112, 34)
        Me.Button12.TabIndex = 8
        Me.Button12.Text = "="
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(46, 98)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(36, 34)
        Me.Button18.TabIndex = 7
        Me.Button18.Text = "CE"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(6, 98)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(36, 34)
        Me.Button17.TabIndex = 6
        Me.Button17.Text = "C"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(86, 64)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(32, 44)
        Me.Button33.TabIndex = 5
        Me.Button33.Text = "+/-"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(86, 18)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(32, 44)
        Me.Button34.TabIndex = 4
        Me.Button34.Text = "Del"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(46, 58)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(36, 34)
        Me.Button16.TabIndex = 3
        Me.Button16.Text = "/"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(6, 58)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(36, 34)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "x"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(46, 18)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(36, 34)
        Me.Button14.TabIndex = 1
        Me.Button14.Text = "-"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 18)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(36, 34)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "+"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button30)
        Me.GroupBox3.Controls.Add(Me.Button29)
        Me.GroupBox3.Controls.Add(Me.Button28)
        Me.GroupBox3.Controls.Add(Me.Button27)
        Me.GroupBox3.Controls.Add(Me.Button26)
        Me.GroupBox3.Controls.Add(Me.Button25)
        Me.GroupBox3.Controls.Add(Me.Button24)
        Me.GroupBox3.Controls.Add(Me.Button22)
        Me.GroupBox3.Location = New System.Drawing.Point(272, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(296, 92)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Trigonometry"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(234, 52)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(55, 30)
        Me.Button30.TabIndex = 7
        Me.Button30.Text = "π/2"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(177, 52)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(55, 30)
        Me.Button29.TabIndex = 6
        Me.Button29.Text = "π/3"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(120, 52)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(55, 30)
        Me.Button28.TabIndex = 5
        Me.Button28.Text = "π/4"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(63, 52)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(55, 30)
        Me.Button27.TabIndex = 4
        Me.Button27.Text = "π/6"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(6, 52)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(55, 30)
        Me.Button26.TabIndex = 3
        Me.Button26.Text = "π"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(102, 16)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(92, 30)
        Me.Button25.TabIndex = 1
        Me.Button25.Text = "Cosine"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(6, 16)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(92, 30)
        Me.Button24.TabIndex = 0
        Me.Button24.Text = "Sine"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(198, 16)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(92, 30)
        Me.Button22.TabIndex = 2
        Me.Button22.Text = "Tangent"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button32)
        Me.GroupBox4.Controls.Add(Me.Button31)
        Me.GroupBox4.Location = New System.Drawing.Point(272, 128)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 86)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Functions"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(72, 24)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(62, 44)
        Me.Button32.TabIndex = 1
        Me.Button32.Text = "root"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(6, 24)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(62, 44)
        Me.Button31.TabIndex = 0
        Me.Button31.Text = "x^y"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button21)
        Me.GroupBox7.Controls.Add(Me.Button20)
        Me.GroupBox7.Controls.Add(Me.Button19)
        Me.GroupBox7.Controls.Add(Me.TextBox5)
        Me.GroupBox7.Location = New System.Drawing.Point(416, 128)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(152, 86)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Memory Screen"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(102, 46)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(44, 34)
        Me.Button21.TabIndex = 3
        Me.Button21.Text = "MC"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(54, 46)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(44, 34)
        Me.Button20.TabIndex = 2
        Me.Button20.Text = "MR"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(6, 46)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(44, 34)
        Me.Button19.TabIndex = 1
        Me.Button19.Text = "MS"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(6, 18)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(140, 20)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Text = "0"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(272, 280)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(145, 30)
        Me.Button23.TabIndex = 6
        Me.Button23.Text = "vvv"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(423, 280)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(145, 30)
        Me.Button41.TabIndex = 7
        Me.Button41.Text = ">>>>>>>>>>>>"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ClearLog)
        Me.GroupBox6.Controls.Add(Me.TextBox4)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 368)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(559, 232)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Log"
        '
        'ClearLog
        '
        Me.ClearLog.Location = New System.Drawing.Point(6, 196)
        Me.ClearLog.Name = "ClearLog"
        Me.ClearLog.Size = New System.Drawing.Size(547, 28)
        Me.ClearLog.TabIndex = 1
        Me.ClearLog.Text = "Clear Log"
        Me.ClearLog.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.ContextMenuStrip = Me.ContextMenuStrip2
        Me.TextBox4.Location = New System.Drawing.Point(6, 16)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox4.Size = New System.Drawing.Size(547, 176)
        Me.TextBox4.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button40)
        Me.GroupBox8.Controls.Add(Me.Button39)
        Me.GroupBox8.Controls.Add(Me.Button38)
        Me.GroupBox8.Controls.Add(Me.Button37)
        Me.GroupBox8.Controls.Add(Me.Button36)
        Me.GroupBox8.Controls.Add(Me.Button35)
        Me.GroupBox8.Controls.Add(Me.ListBox1)
        Me.GroupBox8.Location = New System.Drawing.Point(580, 28)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(273, 282)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Variables"
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(140, 246)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(127, 28)
        Me.Button40.TabIndex = 6
        Me.Button40.Text = "Add Result"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(6, 246)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(127, 28)
        Me.Button39.TabIndex = 5
        Me.Button39.Text = "Add Second Value"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(140, 214)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(127, 28)
        Me.Button38.TabIndex = 4
        Me.Button38.Text = "Add First Value"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(6, 214)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(127, 28)
        Me.Button37.TabIndex = 3
        Me.Button37.Text = "Clear"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(140, 182)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(127, 28)
        Me.Button36.TabIndex = 2
        Me.Button36.Text = "Del Selected"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(6, 182)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(127, 28)
        Me.Button35.TabIndex = 1
        Me.Button35.Text = "Add"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(261, 160)
        Me.ListBox1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem2, Me.ToolStripSeparator1, Me.ShowHideLogToolStripMenuItem, Me.ClearLogToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem, Me.ExitToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(154, 148)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(153, 22)
        Me.HelpToolStripMenuItem2.Text = "Help"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(150, 6)
        '
        'ShowHideLogToolStripMenuItem
        '
        Me.ShowHideLogToolStripMenuItem.Name = "ShowHideLogToolStripMenuItem"
        Me.ShowHideLogToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ShowHideLogToolStripMenuItem.Text = "Show/Hide Log"
        '
        'ClearLogToolStripMenuItem
        '
        Me.ClearLogToolStripMenuItem.Name = "ClearLogToolStripMenuItem"
        Me.ClearLogToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ClearLogToolStripMenuItem.Text = "Clear Log"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(150, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(153, 22)
        Me.ExitToolStripMenuItem2.Text = "Exit"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveLogToolStripMenuItem1, Me.LoadLogToolStripMenuItem, Me.ToolStripSeparator10, Me.ClearLogToolStripMenuItem2, Me.ToolStripSeparator11, Me.CopyAllToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(126, 104)
        '
        'SaveLogToolStripMenuItem1
        '
        Me.SaveLogToolStripMenuItem1.Name = "SaveLogToolStripMenuItem1"
        Me.SaveLogToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.SaveLogToolStripMenuItem1.Text = "Save Log"
        '
        'LoadLogToolStripMenuItem
        '
        Me.LoadLogToolStripMenuItem.Name = "LoadLogToolStripMenuItem"
        Me.LoadLogToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.LoadLogToolStripMenuItem.Text = "Load Log"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(122, 6)
        '
        'ClearLogToolStripMenuItem2
        '
        Me.ClearLogToolStripMenuItem2.Name = "ClearLogToolStripMenuItem2"
        Me.ClearLogToolStripMenuItem2.Size = New System.Drawing.Size(125, 22)
        Me.ClearLogToolStripMenuItem2.Text = "Clear Log"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(122, 6)
        '
        'CopyAllToolStripMenuItem
        '
        Me.CopyAllToolStripMenuItem.Name = "CopyAllToolStripMenuItem"
        Me.CopyAllToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.CopyAllToolStripMenuItem.Text = "Copy All"
        '
        'TmrLog
        '
        Me.TmrLog.Enabled = True
        Me.TmrLog.Interval = 50
        '
        'tmrRECENT
        '
        Me.tmrRECENT.Enabled = True
        Me.tmrRECENT.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "ZalvaTix logs (*.vbtlog)|*.vbtlog"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "vbtlog"
        Me.SaveFileDialog1.Filter = "ZalvaTix logs (*.vbtlog)|*.vbtlog"
        '
        'calculator
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(574, 365)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "calculator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalvaTix"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sym As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
End Class
End Namespace
