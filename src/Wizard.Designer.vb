Namespace ZalvaTix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.norsk = New System.Windows.Forms.RadioButton()
        Me.french = New System.Windows.Forms.RadioButton()
        Me.english = New System.Windows.Forms.RadioButton()
        Me.yes = New System.Windows.Forms.RadioButton()
        Me.no = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.yes1 = New System.Windows.Forms.RadioButton()
        Me.no1 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.yes2 = New System.Windows.Forms.RadioButton()
        Me.no2 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(225, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(214, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Choose Your Default language:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(151, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(363, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Would You Like To Automatically Check For Updates?"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(127, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(411, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Would You Like To Activate Shell Integration (For LOG Files)?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(167, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(331, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Would You Like To Activate Keyboard Shortcuts?"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.blogger
        Me.PictureBox4.Location = New System.Drawing.Point(430, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(89, 83)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Tumblr
        Me.PictureBox3.Location = New System.Drawing.Point(335, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(89, 83)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Twitter
        Me.PictureBox2.Location = New System.Drawing.Point(240, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(89, 83)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Youtube1
        Me.PictureBox1.Location = New System.Drawing.Point(145, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(89, 83)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(272, 216)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 36)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.norsk)
        Me.Panel1.Controls.Add(Me.french)
        Me.Panel1.Controls.Add(Me.english)
        Me.Panel1.Location = New System.Drawing.Point(116, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 25)
        Me.Panel1.TabIndex = 7
        '
        'norsk
        '
        Me.norsk.AutoSize = True
        Me.norsk.Location = New System.Drawing.Point(240, 3)
        Me.norsk.Name = "norsk"
        Me.norsk.Size = New System.Drawing.Size(76, 17)
        Me.norsk.TabIndex = 0
        Me.norsk.Text = "Norwegian"
        Me.norsk.UseVisualStyleBackColor = True
        '
        'french
        '
        Me.french.AutoSize = True
        Me.french.Location = New System.Drawing.Point(182, 3)
        Me.french.Name = "french"
        Me.french.Size = New System.Drawing.Size(58, 17)
        Me.french.TabIndex = 0
        Me.french.Text = "French"
        Me.french.UseVisualStyleBackColor = True
        '
        'english
        '
        Me.english.AutoSize = True
        Me.english.Checked = True
        Me.english.Location = New System.Drawing.Point(117, 3)
        Me.english.Name = "english"
        Me.english.Size = New System.Drawing.Size(59, 17)
        Me.english.TabIndex = 0
        Me.english.TabStop = True
        Me.english.Text = "English"
        Me.english.UseVisualStyleBackColor = True
        '
        'yes
        '
        Me.yes.AutoSize = True
        Me.yes.Checked = True
        Me.yes.Location = New System.Drawing.Point(70, 3)
        Me.yes.Name = "yes"
        Me.yes.Size = New System.Drawing.Size(43, 17)
        Me.yes.TabIndex = 0
        Me.yes.TabStop = True
        Me.yes.Text = "Yes"
        Me.yes.UseVisualStyleBackColor = True
        '
        'no
        '
        Me.no.AutoSize = True
        Me.no.Location = New System.Drawing.Point(119, 3)
        Me.no.Name = "no"
        Me.no.Size = New System.Drawing.Size(39, 17)
        Me.no.TabIndex = 0
        Me.no.Text = "No"
        Me.no.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.yes)
        Me.Panel2.Controls.Add(Me.no)
        Me.Panel2.Location = New System.Drawing.Point(218, 84)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 24)
        Me.Panel2.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.yes1)
        Me.Panel3.Controls.Add(Me.no1)
        Me.Panel3.Location = New System.Drawing.Point(218, 134)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(229, 24)
        Me.Panel3.TabIndex = 8
        '
        'yes1
        '
        Me.yes1.AutoSize = True
        Me.yes1.Checked = True
        Me.yes1.Location = New System.Drawing.Point(70, 3)
        Me.yes1.Name = "yes1"
        Me.yes1.Size = New System.Drawing.Size(43, 17)
        Me.yes1.TabIndex = 0
        Me.yes1.TabStop = True
        Me.yes1.Text = "Yes"
        Me.yes1.UseVisualStyleBackColor = True
        '
        'no1
        '
        Me.no1.AutoSize = True
        Me.no1.Location = New System.Drawing.Point(119, 3)
        Me.no1.Name = "no1"
        Me.no1.Size = New System.Drawing.Size(39, 17)
        Me.no1.TabIndex = 0
        Me.no1.Text = "No"
        Me.no1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.yes2)
        Me.Panel4.Controls.Add(Me.no2)
        Me.Panel4.Location = New System.Drawing.Point(218, 185)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(229, 24)
        Me.Panel4.TabIndex = 8
        '
        'yes2
        '
        Me.yes2.AutoSize = True
        Me.yes2.Checked = True
        Me.yes2.Location = New System.Drawing.Point(70, 3)
        Me.yes2.Name = "yes2"
        Me.yes2.Size = New System.Drawing.Size(43, 17)
        Me.yes2.TabIndex = 0
        Me.yes2.TabStop = True
        Me.yes2.Text = "Yes"
        Me.yes2.UseVisualStyleBackColor = True
        '
        'no2
        '
        Me.no2.AutoSize = True
        Me.no2.Location = New System.Drawing.Point(119, 3)
        Me.no2.Name = "no2"
        Me.no2.Size = New System.Drawing.Size(39, 17)
        Me.no2.TabIndex = 0
        Me.no2.Text = "No"
        Me.no2.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel5.Controls.Add(Me.PictureBox4)
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.PictureBox3)
        Me.Panel5.Controls.Add(Me.PictureBox2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 260)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(664, 103)
        Me.Panel5.TabIndex = 9
        '
        'Wizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 363)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Wizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZenvaVel Calcualtor Installation Wizard"
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents norsk As System.Windows.Forms.RadioButton
    Friend WithEvents french As System.Windows.Forms.RadioButton
    Friend WithEvents english As System.Windows.Forms.RadioButton
    Friend WithEvents yes As System.Windows.Forms.RadioButton
    Friend WithEvents no As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents yes1 As System.Windows.Forms.RadioButton
    Friend WithEvents no1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents yes2 As System.Windows.Forms.RadioButton
    Friend WithEvents no2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
End Class
End Namespace
