Namespace ZalvaTix
Partial Class calculator
    Inherits System.Windows.Forms.Form

    Friend WithEvents shvarmenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents addtool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addftool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addstool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addrtool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents vardel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents varclear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents trigomenu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents pitool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pi2tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pi3tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pi4tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pi6tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cosine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tangent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miscmenu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deletetool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cetool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents modemenu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents scientific As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents standard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents openmenu As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents opentool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents recenttool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents clearrecent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uniconbutton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tmrRECENT As System.Windows.Forms.Timer
    Friend WithEvents savebutton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TXT As System.ComponentModel.BackgroundWorker
    Friend WithEvents EXE As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
End Namespace
