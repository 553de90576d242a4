<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Help As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents actionnumber As System.Windows.Forms.Label
    Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents xpos As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents ypos As System.Windows.Forms.TextBox
    Public WithEvents getbutton As System.Windows.Forms.Button
    Public WithEvents activecheck As System.Windows.Forms.CheckBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents possibilities As System.Windows.Forms.ComboBox
    Public WithEvents tekstveld As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents tijdveld As System.Windows.Forms.TextBox
    Public WithEvents randomcheck As System.Windows.Forms.CheckBox
    Public WithEvents tremblecheck As System.Windows.Forms.CheckBox
    Public WithEvents startbutton As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents statuslabel As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.actionnumber = New System.Windows.Forms.Label()
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xpos = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ypos = New System.Windows.Forms.TextBox()
        Me.getbutton = New System.Windows.Forms.Button()
        Me.activecheck = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.possibilities = New System.Windows.Forms.ComboBox()
        Me.tekstveld = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tijdveld = New System.Windows.Forms.TextBox()
        Me.randomcheck = New System.Windows.Forms.CheckBox()
        Me.tremblecheck = New System.Windows.Forms.CheckBox()
        Me.startbutton = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.statuslabel = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.Help})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(400, 24)
        Me.MainMenu1.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuSaveAs})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Text = "&Open..."
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Text = "Save &As..."
        '
        'Help
        '
        Me.Help.Name = "Help"
        Me.Help.Text = "&Help"
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.actionnumber)
        Me.Frame1.Controls.Add(Me.VScroll1)
        Me.Frame1.Location = New System.Drawing.Point(12, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(120, 70)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Action number"
        '
        'actionnumber
        '
        Me.actionnumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.actionnumber.Location = New System.Drawing.Point(15, 28)
        Me.actionnumber.Name = "actionnumber"
        Me.actionnumber.Size = New System.Drawing.Size(50, 28)
        Me.actionnumber.TabIndex = 0
        Me.actionnumber.Text = "0"
        '
        'VScroll1
        '
        Me.VScroll1.LargeChange = 1
        Me.VScroll1.Location = New System.Drawing.Point(85, 18)
        Me.VScroll1.Maximum = 10
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.Size = New System.Drawing.Size(20, 44)
        Me.VScroll1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(150, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "X"
        '
        'xpos
        '
        Me.xpos.Location = New System.Drawing.Point(170, 37)
        Me.xpos.Name = "xpos"
        Me.xpos.Size = New System.Drawing.Size(55, 20)
        Me.xpos.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(235, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Y"
        '
        'ypos
        '
        Me.ypos.Location = New System.Drawing.Point(255, 37)
        Me.ypos.Name = "ypos"
        Me.ypos.Size = New System.Drawing.Size(55, 20)
        Me.ypos.TabIndex = 5
        '
        'getbutton
        '
        Me.getbutton.Location = New System.Drawing.Point(320, 35)
        Me.getbutton.Name = "getbutton"
        Me.getbutton.Size = New System.Drawing.Size(65, 25)
        Me.getbutton.TabIndex = 6
        Me.getbutton.Text = "GET"
        '
        'activecheck
        '
        Me.activecheck.Location = New System.Drawing.Point(150, 72)
        Me.activecheck.Name = "activecheck"
        Me.activecheck.Size = New System.Drawing.Size(100, 24)
        Me.activecheck.TabIndex = 7
        Me.activecheck.Text = "Active"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.possibilities)
        Me.Frame4.Controls.Add(Me.tekstveld)
        Me.Frame4.Location = New System.Drawing.Point(12, 110)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(373, 60)
        Me.Frame4.TabIndex = 8
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "What to do ? "
        '
        'possibilities
        '
        Me.possibilities.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.possibilities.Items.AddRange(New Object() {"Nothing", "Left Click", "Right Click", "Middle Click", "Left Double Click", "Right Double Click", "Middle Double Click", "Write text", "Random Jump"})
        Me.possibilities.Location = New System.Drawing.Point(10, 24)
        Me.possibilities.Name = "possibilities"
        Me.possibilities.Size = New System.Drawing.Size(170, 21)
        Me.possibilities.TabIndex = 0
        '
        'tekstveld
        '
        Me.tekstveld.Location = New System.Drawing.Point(190, 24)
        Me.tekstveld.Name = "tekstveld"
        Me.tekstveld.Size = New System.Drawing.Size(170, 20)
        Me.tekstveld.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Interval (ms)"
        '
        'tijdveld
        '
        Me.tijdveld.Location = New System.Drawing.Point(100, 182)
        Me.tijdveld.Name = "tijdveld"
        Me.tijdveld.Size = New System.Drawing.Size(80, 20)
        Me.tijdveld.TabIndex = 10
        '
        'randomcheck
        '
        Me.randomcheck.Location = New System.Drawing.Point(200, 180)
        Me.randomcheck.Name = "randomcheck"
        Me.randomcheck.Size = New System.Drawing.Size(85, 24)
        Me.randomcheck.TabIndex = 11
        Me.randomcheck.Text = "Random"
        '
        'tremblecheck
        '
        Me.tremblecheck.Location = New System.Drawing.Point(290, 180)
        Me.tremblecheck.Name = "tremblecheck"
        Me.tremblecheck.Size = New System.Drawing.Size(95, 24)
        Me.tremblecheck.TabIndex = 12
        Me.tremblecheck.Text = "Tremble"
        '
        'startbutton
        '
        Me.startbutton.Location = New System.Drawing.Point(12, 215)
        Me.startbutton.Name = "startbutton"
        Me.startbutton.Size = New System.Drawing.Size(373, 35)
        Me.startbutton.TabIndex = 13
        Me.startbutton.Text = "Start Automatic Movement"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'statuslabel
        '
        Me.statuslabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.statuslabel.Location = New System.Drawing.Point(12, 260)
        Me.statuslabel.Name = "statuslabel"
        Me.statuslabel.Size = New System.Drawing.Size(373, 22)
        Me.statuslabel.TabIndex = 14
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 294)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xpos)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ypos)
        Me.Controls.Add(Me.getbutton)
        Me.Controls.Add(Me.activecheck)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tijdveld)
        Me.Controls.Add(Me.randomcheck)
        Me.Controls.Add(Me.tremblecheck)
        Me.Controls.Add(Me.startbutton)
        Me.Controls.Add(Me.statuslabel)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MainMenu1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "SlaveMouseDemo"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
