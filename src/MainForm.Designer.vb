<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents FileMen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents About As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents Help As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public logoDialogOpen As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Setup = New System.Windows.Forms.Button
        Me.openMeet = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.NewMeetButton = New System.Windows.Forms.Button
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.FileMen = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Help = New System.Windows.Forms.ToolStripMenuItem
        Me.About = New System.Windows.Forms.ToolStripMenuItem
        Me.logoDialogOpen = New System.Windows.Forms.OpenFileDialog
        Me.OpenMeetFile = New System.Windows.Forms.OpenFileDialog
        Me.OrgName = New System.Windows.Forms.Label
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Setup
        '
        Me.Setup.BackColor = System.Drawing.SystemColors.Control
        Me.Setup.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Setup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup.Location = New System.Drawing.Point(331, 185)
        Me.Setup.Margin = New System.Windows.Forms.Padding(4)
        Me.Setup.Name = "Setup"
        Me.Setup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup.Size = New System.Drawing.Size(145, 33)
        Me.Setup.TabIndex = 3
        Me.Setup.Text = "Setup"
        Me.ToolTip1.SetToolTip(Me.Setup, "Change how the program works")
        Me.Setup.UseVisualStyleBackColor = True
        '
        'openMeet
        '
        Me.openMeet.BackColor = System.Drawing.SystemColors.Control
        Me.openMeet.Cursor = System.Windows.Forms.Cursors.Default
        Me.openMeet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.openMeet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.openMeet.Location = New System.Drawing.Point(331, 144)
        Me.openMeet.Margin = New System.Windows.Forms.Padding(4)
        Me.openMeet.Name = "openMeet"
        Me.openMeet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.openMeet.Size = New System.Drawing.Size(145, 33)
        Me.openMeet.TabIndex = 2
        Me.openMeet.Text = "Edit Existing Meet"
        Me.ToolTip1.SetToolTip(Me.openMeet, "Edit a previously saved meet")
        Me.openMeet.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel.Location = New System.Drawing.Point(331, 226)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancel.Size = New System.Drawing.Size(145, 33)
        Me.Cancel.TabIndex = 4
        Me.Cancel.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.Cancel, "Exit the program")
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'NewMeetButton
        '
        Me.NewMeetButton.BackColor = System.Drawing.SystemColors.Control
        Me.NewMeetButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.NewMeetButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NewMeetButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NewMeetButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewMeetButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NewMeetButton.Location = New System.Drawing.Point(331, 104)
        Me.NewMeetButton.Margin = New System.Windows.Forms.Padding(4)
        Me.NewMeetButton.Name = "NewMeetButton"
        Me.NewMeetButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NewMeetButton.Size = New System.Drawing.Size(145, 32)
        Me.NewMeetButton.TabIndex = 0
        Me.NewMeetButton.Text = "Create New Meet"
        Me.ToolTip1.SetToolTip(Me.NewMeetButton, "Create a new meet")
        Me.NewMeetButton.UseVisualStyleBackColor = True
        '
        'Logo
        '
        Me.Logo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Logo.Image = CType(resources.GetObject("Logo.Image"), System.Drawing.Image)
        Me.Logo.Location = New System.Drawing.Point(40, 104)
        Me.Logo.Margin = New System.Windows.Forms.Padding(4)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(242, 155)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Logo.TabIndex = 6
        Me.Logo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Logo, "Click here to set team logo")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMen, Me.Help})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MainMenu1.Size = New System.Drawing.Size(515, 24)
        Me.MainMenu1.TabIndex = 7
        '
        'FileMen
        '
        Me.FileMen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitMenuItem})
        Me.FileMen.Name = "FileMen"
        Me.FileMen.Size = New System.Drawing.Size(37, 20)
        Me.FileMen.Text = "File"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'Help
        '
        Me.Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.About})
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(44, 20)
        Me.Help.Text = "Help"
        '
        'About
        '
        Me.About.Name = "About"
        Me.About.Size = New System.Drawing.Size(107, 22)
        Me.About.Text = "About"
        '
        'OpenMeetFile
        '
        Me.OpenMeetFile.FileName = "OpenFileDialog1"
        '
        'OrgName
        '
        Me.OrgName.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.OrgName.Cursor = System.Windows.Forms.Cursors.Default
        Me.OrgName.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrgName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OrgName.Location = New System.Drawing.Point(34, 40)
        Me.OrgName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OrgName.Name = "OrgName"
        Me.OrgName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OrgName.Size = New System.Drawing.Size(442, 35)
        Me.OrgName.TabIndex = 5
        Me.OrgName.Text = "Label1"
        Me.OrgName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.OrgName, "The name of the home team (see ""Setup"")")
        '
        'MainForm
        '
        Me.AcceptButton = Me.Cancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(515, 313)
        Me.Controls.Add(Me.Setup)
        Me.Controls.Add(Me.openMeet)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.NewMeetButton)
        Me.Controls.Add(Me.OrgName)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(8, 38)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wrestling pairings"
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenMeetFile As System.Windows.Forms.OpenFileDialog
    Public WithEvents Setup As System.Windows.Forms.Button
    Public WithEvents openMeet As System.Windows.Forms.Button
    Public WithEvents Cancel As System.Windows.Forms.Button
    Public WithEvents NewMeetButton As System.Windows.Forms.Button
    Public WithEvents Logo As System.Windows.Forms.PictureBox
    Public WithEvents OrgName As System.Windows.Forms.Label
#End Region
End Class
