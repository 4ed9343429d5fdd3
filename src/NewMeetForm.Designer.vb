<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewMeetForm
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
    Public WithEvents minMatches As System.Windows.Forms.TextBox
	Public WithEvents sameTeamMatch As System.Windows.Forms.CheckBox
    Public WithEvents numMats As System.Windows.Forms.ComboBox
    Public WithEvents ok As System.Windows.Forms.Button
	Public WithEvents cancel As System.Windows.Forms.Button
	Public WithEvents AutoPair As System.Windows.Forms.CheckBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Mats As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewMeetForm))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.minMatches = New System.Windows.Forms.TextBox
        Me.sameTeamMatch = New System.Windows.Forms.CheckBox
        Me.numMats = New System.Windows.Forms.ComboBox
        Me.AutoPair = New System.Windows.Forms.CheckBox
        Me.ok = New System.Windows.Forms.Button
        Me.cancel = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Mats = New System.Windows.Forms.Label
        Me.AttendingGrid = New System.Windows.Forms.DataGridView
        Me.TeamSymbol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TeamName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AddTeamButton = New System.Windows.Forms.Button
        Me.RemoveTeamButton = New System.Windows.Forms.Button
        Me.EditTeamButton = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MeetNameField = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.MeetDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.MeetFolderName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.FolderBrowse = New System.Windows.Forms.Button
        Me.SaveGroup = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        CType(Me.AttendingGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SaveGroup.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'minMatches
        '
        Me.minMatches.AcceptsReturn = True
        Me.minMatches.BackColor = System.Drawing.SystemColors.Window
        Me.minMatches.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.minMatches.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minMatches.ForeColor = System.Drawing.SystemColors.WindowText
        Me.minMatches.Location = New System.Drawing.Point(171, 103)
        Me.minMatches.MaxLength = 0
        Me.minMatches.Name = "minMatches"
        Me.minMatches.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.minMatches.Size = New System.Drawing.Size(40, 22)
        Me.minMatches.TabIndex = 12
        Me.minMatches.Text = "Text1"
        Me.ToolTip1.SetToolTip(Me.minMatches, "If auto-pairing, try to find this many matches for everyone")
        '
        'sameTeamMatch
        '
        Me.sameTeamMatch.BackColor = System.Drawing.SystemColors.Control
        Me.sameTeamMatch.Checked = True
        Me.sameTeamMatch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.sameTeamMatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.sameTeamMatch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sameTeamMatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sameTeamMatch.Location = New System.Drawing.Point(32, 65)
        Me.sameTeamMatch.Name = "sameTeamMatch"
        Me.sameTeamMatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sameTeamMatch.Size = New System.Drawing.Size(233, 21)
        Me.sameTeamMatch.TabIndex = 10
        Me.sameTeamMatch.Text = "Find matches from same team"
        Me.ToolTip1.SetToolTip(Me.sameTeamMatch, "If no matches on other team(s), look for matchs on same team")
        Me.sameTeamMatch.UseVisualStyleBackColor = False
        '
        'numMats
        '
        Me.numMats.BackColor = System.Drawing.SystemColors.Window
        Me.numMats.Cursor = System.Windows.Forms.Cursors.Default
        Me.numMats.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMats.ForeColor = System.Drawing.SystemColors.WindowText
        Me.numMats.ItemHeight = 16
        Me.numMats.Location = New System.Drawing.Point(458, 52)
        Me.numMats.Name = "numMats"
        Me.numMats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.numMats.Size = New System.Drawing.Size(52, 24)
        Me.numMats.TabIndex = 2
        Me.numMats.Text = "Combo1"
        Me.ToolTip1.SetToolTip(Me.numMats, "Number of mats for this meet")
        '
        'AutoPair
        '
        Me.AutoPair.BackColor = System.Drawing.SystemColors.Control
        Me.AutoPair.Checked = True
        Me.AutoPair.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoPair.Cursor = System.Windows.Forms.Cursors.Default
        Me.AutoPair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoPair.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AutoPair.Location = New System.Drawing.Point(32, 38)
        Me.AutoPair.Name = "AutoPair"
        Me.AutoPair.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AutoPair.Size = New System.Drawing.Size(208, 21)
        Me.AutoPair.TabIndex = 9
        Me.AutoPair.Text = "Generate Automatic pairings"
        Me.ToolTip1.SetToolTip(Me.AutoPair, "Automatically pick matches")
        Me.AutoPair.UseVisualStyleBackColor = False
        '
        'ok
        '
        Me.ok.BackColor = System.Drawing.SystemColors.Control
        Me.ok.Cursor = System.Windows.Forms.Cursors.Default
        Me.ok.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ok.Location = New System.Drawing.Point(352, 554)
        Me.ok.Name = "ok"
        Me.ok.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ok.Size = New System.Drawing.Size(89, 33)
        Me.ok.TabIndex = 13
        Me.ok.Text = "OK"
        Me.ok.UseVisualStyleBackColor = True
        '
        'cancel
        '
        Me.cancel.BackColor = System.Drawing.SystemColors.Control
        Me.cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cancel.Location = New System.Drawing.Point(458, 554)
        Me.cancel.Name = "cancel"
        Me.cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cancel.Size = New System.Drawing.Size(89, 33)
        Me.cancel.TabIndex = 14
        Me.cancel.Text = "Cancel"
        Me.cancel.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(217, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(158, 25)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "matches for each wrestler"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(49, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(125, 25)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Try to find at least"
        '
        'Mats
        '
        Me.Mats.BackColor = System.Drawing.SystemColors.Control
        Me.Mats.Cursor = System.Windows.Forms.Cursors.Default
        Me.Mats.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Mats.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Mats.Location = New System.Drawing.Point(336, 53)
        Me.Mats.Name = "Mats"
        Me.Mats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Mats.Size = New System.Drawing.Size(116, 21)
        Me.Mats.TabIndex = 8
        Me.Mats.Text = "Number of Mats:"
        Me.Mats.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AttendingGrid
        '
        Me.AttendingGrid.AllowUserToAddRows = False
        Me.AttendingGrid.AllowUserToDeleteRows = False
        Me.AttendingGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AttendingGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AttendingGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AttendingGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TeamSymbol, Me.TeamName})
        Me.AttendingGrid.Location = New System.Drawing.Point(6, 30)
        Me.AttendingGrid.MultiSelect = False
        Me.AttendingGrid.Name = "AttendingGrid"
        Me.AttendingGrid.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AttendingGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.AttendingGrid.RowHeadersVisible = False
        Me.AttendingGrid.Size = New System.Drawing.Size(374, 136)
        Me.AttendingGrid.TabIndex = 0
        '
        'TeamSymbol
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TeamSymbol.DefaultCellStyle = DataGridViewCellStyle3
        Me.TeamSymbol.HeaderText = "Symbol"
        Me.TeamSymbol.Name = "TeamSymbol"
        Me.TeamSymbol.ReadOnly = True
        '
        'TeamName
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TeamName.DefaultCellStyle = DataGridViewCellStyle4
        Me.TeamName.HeaderText = "Team Name"
        Me.TeamName.Name = "TeamName"
        Me.TeamName.ReadOnly = True
        Me.TeamName.Width = 270
        '
        'AddTeamButton
        '
        Me.AddTeamButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddTeamButton.Location = New System.Drawing.Point(399, 122)
        Me.AddTeamButton.Name = "AddTeamButton"
        Me.AddTeamButton.Size = New System.Drawing.Size(151, 31)
        Me.AddTeamButton.TabIndex = 4
        Me.AddTeamButton.Text = "Add Team"
        Me.AddTeamButton.UseVisualStyleBackColor = True
        '
        'RemoveTeamButton
        '
        Me.RemoveTeamButton.Enabled = False
        Me.RemoveTeamButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveTeamButton.Location = New System.Drawing.Point(397, 85)
        Me.RemoveTeamButton.Name = "RemoveTeamButton"
        Me.RemoveTeamButton.Size = New System.Drawing.Size(153, 31)
        Me.RemoveTeamButton.TabIndex = 3
        Me.RemoveTeamButton.Text = "Remove Team"
        Me.RemoveTeamButton.UseVisualStyleBackColor = True
        '
        'EditTeamButton
        '
        Me.EditTeamButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditTeamButton.Location = New System.Drawing.Point(397, 48)
        Me.EditTeamButton.Name = "EditTeamButton"
        Me.EditTeamButton.Size = New System.Drawing.Size(153, 31)
        Me.EditTeamButton.TabIndex = 2
        Me.EditTeamButton.Text = "Edit Roster"
        Me.EditTeamButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AddTeamButton)
        Me.GroupBox1.Controls.Add(Me.RemoveTeamButton)
        Me.GroupBox1.Controls.Add(Me.AttendingGrid)
        Me.GroupBox1.Controls.Add(Me.EditTeamButton)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 181)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "What Teams Are Attending?"
        '
        'MeetNameField
        '
        Me.MeetNameField.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeetNameField.Location = New System.Drawing.Point(107, 58)
        Me.MeetNameField.Name = "MeetNameField"
        Me.MeetNameField.Size = New System.Drawing.Size(403, 22)
        Me.MeetNameField.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Meet Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MeetDate
        '
        Me.MeetDate.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeetDate.Location = New System.Drawing.Point(107, 30)
        Me.MeetDate.Name = "MeetDate"
        Me.MeetDate.Size = New System.Drawing.Size(231, 22)
        Me.MeetDate.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Meet Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MeetFolderName
        '
        Me.MeetFolderName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeetFolderName.Location = New System.Drawing.Point(107, 91)
        Me.MeetFolderName.Name = "MeetFolderName"
        Me.MeetFolderName.Size = New System.Drawing.Size(341, 22)
        Me.MeetFolderName.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(53, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Folder:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FolderBrowse
        '
        Me.FolderBrowse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FolderBrowse.Location = New System.Drawing.Point(458, 87)
        Me.FolderBrowse.Name = "FolderBrowse"
        Me.FolderBrowse.Size = New System.Drawing.Size(81, 31)
        Me.FolderBrowse.TabIndex = 8
        Me.FolderBrowse.Text = "Browse"
        Me.FolderBrowse.UseVisualStyleBackColor = True
        '
        'SaveGroup
        '
        Me.SaveGroup.Controls.Add(Me.FolderBrowse)
        Me.SaveGroup.Controls.Add(Me.Label5)
        Me.SaveGroup.Controls.Add(Me.MeetFolderName)
        Me.SaveGroup.Controls.Add(Me.Label4)
        Me.SaveGroup.Controls.Add(Me.MeetDate)
        Me.SaveGroup.Controls.Add(Me.Label2)
        Me.SaveGroup.Controls.Add(Me.MeetNameField)
        Me.SaveGroup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveGroup.Location = New System.Drawing.Point(12, 211)
        Me.SaveGroup.Name = "SaveGroup"
        Me.SaveGroup.Size = New System.Drawing.Size(556, 148)
        Me.SaveGroup.TabIndex = 33
        Me.SaveGroup.TabStop = False
        Me.SaveGroup.Text = "Where to Save Meet Files?"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.minMatches)
        Me.GroupBox3.Controls.Add(Me.sameTeamMatch)
        Me.GroupBox3.Controls.Add(Me.numMats)
        Me.GroupBox3.Controls.Add(Me.AutoPair)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Mats)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 380)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(556, 154)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Meet Options"
        '
        'NewMeetForm
        '
        Me.AcceptButton = Me.ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cancel
        Me.ClientSize = New System.Drawing.Size(586, 601)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.SaveGroup)
        Me.Controls.Add(Me.ok)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 21)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewMeetForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create new meet"
        CType(Me.AttendingGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.SaveGroup.ResumeLayout(False)
        Me.SaveGroup.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AttendingGrid As System.Windows.Forms.DataGridView
    Friend WithEvents AddTeamButton As System.Windows.Forms.Button
    Friend WithEvents RemoveTeamButton As System.Windows.Forms.Button
    Friend WithEvents EditTeamButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MeetNameField As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MeetDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MeetFolderName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowse As System.Windows.Forms.Button
    Friend WithEvents SaveGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TeamSymbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TeamName As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
