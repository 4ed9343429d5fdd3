<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeetSetup
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MeetSetup))
        Me.teamTabs = New System.Windows.Forms.TabControl()
        Me.firstYearOnly = New System.Windows.Forms.CheckBox()
        Me.enforceWeight = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.includeOwnTeam = New System.Windows.Forms.CheckBox()
        Me.saveButton = New System.Windows.Forms.Button()
        Me.EditRoster = New System.Windows.Forms.Button()
        Me.done = New System.Windows.Forms.Button()
        Me.dispMode = New System.Windows.Forms.TabControl()
        Me._dispMode_TabPage0 = New System.Windows.Forms.TabPage()
        Me.PairingsTeamGrid = New System.Windows.Forms.DataGridView()
        Me.RosterLast = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RosterFirst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RosterAge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RosterWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RosterExp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RosterSkill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RosterMatches = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wrestler = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PairingsMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NotAttendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArriveLateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeaveEarlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.currentMatches = New System.Windows.Forms.Label()
        Me.currentWrestler = New System.Windows.Forms.Label()
        Me.matchesSoFar = New System.Windows.Forms.DataGridView()
        Me.LastName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Age = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Experience = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Skill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Matches = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.opposition = New System.Windows.Forms.DataGridView()
        Me.Last = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.First = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Exp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.affinity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._dispMode_TabPage1 = New System.Windows.Forms.TabPage()
        Me.MatGrid = New System.Windows.Forms.DataGridView()
        Me.Optimize = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.wrestlerStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.notAttending = New System.Windows.Forms.ToolStripMenuItem()
        Me.arriveLate = New System.Windows.Forms.ToolStripMenuItem()
        Me.leaveEarly = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteWrestler = New System.Windows.Forms.ToolStripMenuItem()
        Me.deletethismatch = New System.Windows.Forms.ToolStripMenuItem()
        Me._FileMenu_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupProgram = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveMeetMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.drgTxt = New System.Windows.Forms.TextBox()
        Me.UseItalicsCheckbox = New System.Windows.Forms.CheckBox()
        Me.RestartMeetSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dispMode.SuspendLayout()
        Me._dispMode_TabPage0.SuspendLayout()
        CType(Me.PairingsTeamGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PairingsMenuStrip.SuspendLayout()
        CType(Me.matchesSoFar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opposition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._dispMode_TabPage1.SuspendLayout()
        CType(Me.MatGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'teamTabs
        '
        Me.teamTabs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.teamTabs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teamTabs.ItemSize = New System.Drawing.Size(69, 21)
        Me.teamTabs.Location = New System.Drawing.Point(3, 12)
        Me.teamTabs.Name = "teamTabs"
        Me.teamTabs.SelectedIndex = 0
        Me.teamTabs.Size = New System.Drawing.Size(516, 575)
        Me.teamTabs.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.teamTabs, "Pick a team to show roster")
        '
        'firstYearOnly
        '
        Me.firstYearOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.firstYearOnly.BackColor = System.Drawing.SystemColors.Control
        Me.firstYearOnly.Checked = True
        Me.firstYearOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.firstYearOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.firstYearOnly.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstYearOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.firstYearOnly.Location = New System.Drawing.Point(546, 558)
        Me.firstYearOnly.Name = "firstYearOnly"
        Me.firstYearOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.firstYearOnly.Size = New System.Drawing.Size(175, 28)
        Me.firstYearOnly.TabIndex = 5
        Me.firstYearOnly.Text = "First-year only rule"
        Me.ToolTip1.SetToolTip(Me.firstYearOnly, "First year kids can only wrestle other first year kids")
        Me.firstYearOnly.UseVisualStyleBackColor = False
        '
        'enforceWeight
        '
        Me.enforceWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.enforceWeight.BackColor = System.Drawing.SystemColors.Control
        Me.enforceWeight.Checked = True
        Me.enforceWeight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.enforceWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.enforceWeight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enforceWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.enforceWeight.Location = New System.Drawing.Point(708, 538)
        Me.enforceWeight.Name = "enforceWeight"
        Me.enforceWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.enforceWeight.Size = New System.Drawing.Size(175, 28)
        Me.enforceWeight.TabIndex = 6
        Me.enforceWeight.Text = "Enforce weight check"
        Me.ToolTip1.SetToolTip(Me.enforceWeight, "Don't show any matches where weight is differerent by more than 10%")
        Me.enforceWeight.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        '
        'includeOwnTeam
        '
        Me.includeOwnTeam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.includeOwnTeam.BackColor = System.Drawing.SystemColors.Control
        Me.includeOwnTeam.Cursor = System.Windows.Forms.Cursors.Default
        Me.includeOwnTeam.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.includeOwnTeam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.includeOwnTeam.Location = New System.Drawing.Point(546, 540)
        Me.includeOwnTeam.Name = "includeOwnTeam"
        Me.includeOwnTeam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.includeOwnTeam.Size = New System.Drawing.Size(153, 23)
        Me.includeOwnTeam.TabIndex = 7
        Me.includeOwnTeam.Text = "Include own team"
        Me.ToolTip1.SetToolTip(Me.includeOwnTeam, "Include current wrestler's own team in possible matches")
        Me.includeOwnTeam.UseVisualStyleBackColor = False
        '
        'saveButton
        '
        Me.saveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveButton.BackColor = System.Drawing.SystemColors.Control
        Me.saveButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.saveButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.saveButton.Location = New System.Drawing.Point(831, 652)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.saveButton.Size = New System.Drawing.Size(104, 29)
        Me.saveButton.TabIndex = 24
        Me.saveButton.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.saveButton, "Save meet with current changes")
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'EditRoster
        '
        Me.EditRoster.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditRoster.BackColor = System.Drawing.SystemColors.Control
        Me.EditRoster.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditRoster.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditRoster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditRoster.Location = New System.Drawing.Point(48, 652)
        Me.EditRoster.Name = "EditRoster"
        Me.EditRoster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditRoster.Size = New System.Drawing.Size(136, 29)
        Me.EditRoster.TabIndex = 23
        Me.EditRoster.Text = "Edit Roster"
        Me.ToolTip1.SetToolTip(Me.EditRoster, "Edit team's roster to add or remove wrestlers")
        Me.EditRoster.UseVisualStyleBackColor = True
        '
        'done
        '
        Me.done.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.done.BackColor = System.Drawing.SystemColors.Control
        Me.done.Cursor = System.Windows.Forms.Cursors.Default
        Me.done.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.done.Location = New System.Drawing.Point(951, 652)
        Me.done.Name = "done"
        Me.done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.done.Size = New System.Drawing.Size(104, 29)
        Me.done.TabIndex = 20
        Me.done.Text = "Done"
        Me.ToolTip1.SetToolTip(Me.done, "Save meet and exit the program")
        Me.done.UseVisualStyleBackColor = True
        '
        'dispMode
        '
        Me.dispMode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dispMode.Controls.Add(Me._dispMode_TabPage0)
        Me.dispMode.Controls.Add(Me._dispMode_TabPage1)
        Me.dispMode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dispMode.ItemSize = New System.Drawing.Size(42, 21)
        Me.dispMode.Location = New System.Drawing.Point(9, 27)
        Me.dispMode.Name = "dispMode"
        Me.dispMode.SelectedIndex = 0
        Me.dispMode.Size = New System.Drawing.Size(1057, 619)
        Me.dispMode.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.dispMode, "Show wrestlers or current mat assignments")
        '
        '_dispMode_TabPage0
        '
        Me._dispMode_TabPage0.Controls.Add(Me.PairingsTeamGrid)
        Me._dispMode_TabPage0.Controls.Add(Me.currentMatches)
        Me._dispMode_TabPage0.Controls.Add(Me.currentWrestler)
        Me._dispMode_TabPage0.Controls.Add(Me.matchesSoFar)
        Me._dispMode_TabPage0.Controls.Add(Me.opposition)
        Me._dispMode_TabPage0.Controls.Add(Me.teamTabs)
        Me._dispMode_TabPage0.Controls.Add(Me.firstYearOnly)
        Me._dispMode_TabPage0.Controls.Add(Me.enforceWeight)
        Me._dispMode_TabPage0.Controls.Add(Me.includeOwnTeam)
        Me._dispMode_TabPage0.Location = New System.Drawing.Point(4, 25)
        Me._dispMode_TabPage0.Name = "_dispMode_TabPage0"
        Me._dispMode_TabPage0.Size = New System.Drawing.Size(1049, 590)
        Me._dispMode_TabPage0.TabIndex = 0
        Me._dispMode_TabPage0.Text = "Wrestler Pairings"
        '
        'PairingsTeamGrid
        '
        Me.PairingsTeamGrid.AllowUserToAddRows = False
        Me.PairingsTeamGrid.AllowUserToDeleteRows = False
        Me.PairingsTeamGrid.AllowUserToResizeRows = False
        Me.PairingsTeamGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PairingsTeamGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RosterLast, Me.RosterFirst, Me.RosterAge, Me.RosterWeight, Me.RosterExp, Me.RosterSkill, Me.RosterMatches, Me.wrestler})
        Me.PairingsTeamGrid.ContextMenuStrip = Me.PairingsMenuStrip
        Me.PairingsTeamGrid.Location = New System.Drawing.Point(10, 44)
        Me.PairingsTeamGrid.MultiSelect = False
        Me.PairingsTeamGrid.Name = "PairingsTeamGrid"
        Me.PairingsTeamGrid.RowHeadersVisible = False
        Me.PairingsTeamGrid.Size = New System.Drawing.Size(502, 536)
        Me.PairingsTeamGrid.TabIndex = 3
        '
        'RosterLast
        '
        Me.RosterLast.HeaderText = "Last"
        Me.RosterLast.Name = "RosterLast"
        Me.RosterLast.ReadOnly = True
        Me.RosterLast.Width = 80
        '
        'RosterFirst
        '
        Me.RosterFirst.HeaderText = "First"
        Me.RosterFirst.Name = "RosterFirst"
        Me.RosterFirst.ReadOnly = True
        Me.RosterFirst.Width = 80
        '
        'RosterAge
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RosterAge.DefaultCellStyle = DataGridViewCellStyle1
        Me.RosterAge.HeaderText = "Age"
        Me.RosterAge.Name = "RosterAge"
        Me.RosterAge.ReadOnly = True
        Me.RosterAge.Width = 55
        '
        'RosterWeight
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RosterWeight.DefaultCellStyle = DataGridViewCellStyle2
        Me.RosterWeight.HeaderText = "Weight"
        Me.RosterWeight.Name = "RosterWeight"
        Me.RosterWeight.ReadOnly = True
        Me.RosterWeight.Width = 75
        '
        'RosterExp
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RosterExp.DefaultCellStyle = DataGridViewCellStyle3
        Me.RosterExp.HeaderText = "Exp"
        Me.RosterExp.Name = "RosterExp"
        Me.RosterExp.ReadOnly = True
        Me.RosterExp.Width = 55
        '
        'RosterSkill
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RosterSkill.DefaultCellStyle = DataGridViewCellStyle4
        Me.RosterSkill.HeaderText = "Skill"
        Me.RosterSkill.Name = "RosterSkill"
        Me.RosterSkill.ReadOnly = True
        Me.RosterSkill.Width = 55
        '
        'RosterMatches
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RosterMatches.DefaultCellStyle = DataGridViewCellStyle5
        Me.RosterMatches.HeaderText = "Matches"
        Me.RosterMatches.Name = "RosterMatches"
        Me.RosterMatches.ReadOnly = True
        Me.RosterMatches.Width = 65
        '
        'wrestler
        '
        Me.wrestler.HeaderText = "w"
        Me.wrestler.Name = "wrestler"
        Me.wrestler.Visible = False
        '
        'PairingsMenuStrip
        '
        Me.PairingsMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NotAttendingToolStripMenuItem, Me.ArriveLateToolStripMenuItem, Me.LeaveEarlyToolStripMenuItem})
        Me.PairingsMenuStrip.Name = "PairingsMenuStrip"
        Me.PairingsMenuStrip.Size = New System.Drawing.Size(151, 70)
        '
        'NotAttendingToolStripMenuItem
        '
        Me.NotAttendingToolStripMenuItem.Name = "NotAttendingToolStripMenuItem"
        Me.NotAttendingToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.NotAttendingToolStripMenuItem.Text = "Not Attending"
        '
        'ArriveLateToolStripMenuItem
        '
        Me.ArriveLateToolStripMenuItem.Name = "ArriveLateToolStripMenuItem"
        Me.ArriveLateToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ArriveLateToolStripMenuItem.Text = "Arrive Late"
        '
        'LeaveEarlyToolStripMenuItem
        '
        Me.LeaveEarlyToolStripMenuItem.Name = "LeaveEarlyToolStripMenuItem"
        Me.LeaveEarlyToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.LeaveEarlyToolStripMenuItem.Text = "Leave Early"
        '
        'currentMatches
        '
        Me.currentMatches.BackColor = System.Drawing.SystemColors.Control
        Me.currentMatches.Cursor = System.Windows.Forms.Cursors.Default
        Me.currentMatches.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currentMatches.ForeColor = System.Drawing.SystemColors.ControlText
        Me.currentMatches.Location = New System.Drawing.Point(531, 12)
        Me.currentMatches.Name = "currentMatches"
        Me.currentMatches.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.currentMatches.Size = New System.Drawing.Size(365, 19)
        Me.currentMatches.TabIndex = 10
        Me.currentMatches.Text = "Current matches:"
        '
        'currentWrestler
        '
        Me.currentWrestler.BackColor = System.Drawing.SystemColors.Control
        Me.currentWrestler.Cursor = System.Windows.Forms.Cursors.Default
        Me.currentWrestler.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currentWrestler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.currentWrestler.Location = New System.Drawing.Point(531, 192)
        Me.currentWrestler.Name = "currentWrestler"
        Me.currentWrestler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.currentWrestler.Size = New System.Drawing.Size(365, 19)
        Me.currentWrestler.TabIndex = 11
        Me.currentWrestler.Text = "Possible additional matches :"
        '
        'matchesSoFar
        '
        Me.matchesSoFar.AllowUserToAddRows = False
        Me.matchesSoFar.AllowUserToDeleteRows = False
        Me.matchesSoFar.AllowUserToResizeRows = False
        Me.matchesSoFar.CausesValidation = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.matchesSoFar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.matchesSoFar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LastName, Me.FirstName, Me.Age, Me.Weight, Me.Experience, Me.Skill, Me.Matches, Me.Num, Me.DataGridViewTextBoxColumn6})
        Me.matchesSoFar.Location = New System.Drawing.Point(525, 34)
        Me.matchesSoFar.MultiSelect = False
        Me.matchesSoFar.Name = "matchesSoFar"
        Me.matchesSoFar.ReadOnly = True
        Me.matchesSoFar.RowHeadersVisible = False
        Me.matchesSoFar.Size = New System.Drawing.Size(508, 142)
        Me.matchesSoFar.TabIndex = 9
        '
        'LastName
        '
        Me.LastName.HeaderText = "Last"
        Me.LastName.Name = "LastName"
        Me.LastName.ReadOnly = True
        Me.LastName.Width = 75
        '
        'FirstName
        '
        Me.FirstName.HeaderText = "First"
        Me.FirstName.Name = "FirstName"
        Me.FirstName.ReadOnly = True
        Me.FirstName.Width = 70
        '
        'Age
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Age.DefaultCellStyle = DataGridViewCellStyle7
        Me.Age.HeaderText = "Age"
        Me.Age.Name = "Age"
        Me.Age.ReadOnly = True
        Me.Age.Width = 50
        '
        'Weight
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Weight.DefaultCellStyle = DataGridViewCellStyle8
        Me.Weight.HeaderText = "Weight"
        Me.Weight.Name = "Weight"
        Me.Weight.ReadOnly = True
        Me.Weight.Width = 70
        '
        'Experience
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Experience.DefaultCellStyle = DataGridViewCellStyle9
        Me.Experience.HeaderText = "Exp"
        Me.Experience.Name = "Experience"
        Me.Experience.ReadOnly = True
        Me.Experience.Width = 50
        '
        'Skill
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Skill.DefaultCellStyle = DataGridViewCellStyle10
        Me.Skill.HeaderText = "Skill"
        Me.Skill.Name = "Skill"
        Me.Skill.ReadOnly = True
        Me.Skill.Width = 50
        '
        'Matches
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Matches.DefaultCellStyle = DataGridViewCellStyle11
        Me.Matches.HeaderText = "Matches"
        Me.Matches.Name = "Matches"
        Me.Matches.ReadOnly = True
        Me.Matches.Width = 65
        '
        'Num
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Num.DefaultCellStyle = DataGridViewCellStyle12
        Me.Num.HeaderText = "Num"
        Me.Num.Name = "Num"
        Me.Num.ReadOnly = True
        Me.Num.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "w"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'opposition
        '
        Me.opposition.AllowUserToAddRows = False
        Me.opposition.AllowUserToDeleteRows = False
        Me.opposition.AllowUserToResizeRows = False
        Me.opposition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.opposition.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.opposition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Last, Me.First, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Exp, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.affinity})
        Me.opposition.Location = New System.Drawing.Point(528, 212)
        Me.opposition.MultiSelect = False
        Me.opposition.Name = "opposition"
        Me.opposition.ReadOnly = True
        Me.opposition.RowHeadersVisible = False
        Me.opposition.Size = New System.Drawing.Size(505, 322)
        Me.opposition.TabIndex = 8
        '
        'Last
        '
        Me.Last.HeaderText = "Last"
        Me.Last.Name = "Last"
        Me.Last.ReadOnly = True
        Me.Last.Width = 90
        '
        'First
        '
        Me.First.HeaderText = "First"
        Me.First.Name = "First"
        Me.First.ReadOnly = True
        Me.First.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn1.HeaderText = "Age"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 55
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn2.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'Exp
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Exp.DefaultCellStyle = DataGridViewCellStyle16
        Me.Exp.HeaderText = "Exp"
        Me.Exp.Name = "Exp"
        Me.Exp.ReadOnly = True
        Me.Exp.Width = 55
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn3.HeaderText = "Skill"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 55
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn4.HeaderText = "Matches"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 65
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "w"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'affinity
        '
        Me.affinity.HeaderText = "affinity"
        Me.affinity.Name = "affinity"
        Me.affinity.ReadOnly = True
        Me.affinity.Visible = False
        '
        '_dispMode_TabPage1
        '
        Me._dispMode_TabPage1.Controls.Add(Me.MatGrid)
        Me._dispMode_TabPage1.Controls.Add(Me.Optimize)
        Me._dispMode_TabPage1.Location = New System.Drawing.Point(4, 25)
        Me._dispMode_TabPage1.Name = "_dispMode_TabPage1"
        Me._dispMode_TabPage1.Size = New System.Drawing.Size(1049, 590)
        Me._dispMode_TabPage1.TabIndex = 1
        Me._dispMode_TabPage1.Text = "Mat Assignments"
        '
        'MatGrid
        '
        Me.MatGrid.AllowUserToAddRows = False
        Me.MatGrid.AllowUserToDeleteRows = False
        Me.MatGrid.AllowUserToResizeRows = False
        Me.MatGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MatGrid.BackgroundColor = System.Drawing.SystemColors.Window
        Me.MatGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.MatGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MatGrid.Location = New System.Drawing.Point(3, 28)
        Me.MatGrid.MultiSelect = False
        Me.MatGrid.Name = "MatGrid"
        Me.MatGrid.ReadOnly = True
        Me.MatGrid.RowHeadersVisible = False
        Me.MatGrid.Size = New System.Drawing.Size(1043, 561)
        Me.MatGrid.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.MatGrid, "Click In Column Headers to Optimize Mat order")
        '
        'Optimize
        '
        Me.Optimize.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Optimize.AutoSize = True
        Me.Optimize.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optimize.ForeColor = System.Drawing.Color.DarkRed
        Me.Optimize.Location = New System.Drawing.Point(3, 7)
        Me.Optimize.Name = "Optimize"
        Me.Optimize.Size = New System.Drawing.Size(332, 18)
        Me.Optimize.TabIndex = 1
        Me.Optimize.Text = "Click On Column Headers to Optimize Mat Order"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.wrestlerStatus, Me.deleteWrestler, Me._FileMenu_1})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MainMenu1.Size = New System.Drawing.Size(1078, 24)
        Me.MainMenu1.TabIndex = 26
        '
        'wrestlerStatus
        '
        Me.wrestlerStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.notAttending, Me.arriveLate, Me.leaveEarly})
        Me.wrestlerStatus.Name = "wrestlerStatus"
        Me.wrestlerStatus.Size = New System.Drawing.Size(97, 20)
        Me.wrestlerStatus.Text = "Wrestler Status"
        Me.wrestlerStatus.Visible = False
        '
        'notAttending
        '
        Me.notAttending.Name = "notAttending"
        Me.notAttending.Size = New System.Drawing.Size(150, 22)
        Me.notAttending.Text = "Not Attending"
        '
        'arriveLate
        '
        Me.arriveLate.Name = "arriveLate"
        Me.arriveLate.Size = New System.Drawing.Size(150, 22)
        Me.arriveLate.Text = "Arrive late"
        '
        'leaveEarly
        '
        Me.leaveEarly.Name = "leaveEarly"
        Me.leaveEarly.Size = New System.Drawing.Size(150, 22)
        Me.leaveEarly.Text = "Leave early"
        '
        'deleteWrestler
        '
        Me.deleteWrestler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.deletethismatch})
        Me.deleteWrestler.Name = "deleteWrestler"
        Me.deleteWrestler.Size = New System.Drawing.Size(98, 20)
        Me.deleteWrestler.Text = "Delete Wrestler"
        Me.deleteWrestler.Visible = False
        '
        'deletethismatch
        '
        Me.deletethismatch.Name = "deletethismatch"
        Me.deletethismatch.Size = New System.Drawing.Size(166, 22)
        Me.deletethismatch.Text = "Delete this match"
        '
        '_FileMenu_1
        '
        Me._FileMenu_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupProgram, Me.saveMeetMenu, Me.RestartMeetSetupToolStripMenuItem})
        Me._FileMenu_1.Name = "_FileMenu_1"
        Me._FileMenu_1.Size = New System.Drawing.Size(37, 20)
        Me._FileMenu_1.Text = "File"
        '
        'SetupProgram
        '
        Me.SetupProgram.Name = "SetupProgram"
        Me.SetupProgram.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.SetupProgram.Size = New System.Drawing.Size(194, 22)
        Me.SetupProgram.Text = "Program Setup"
        '
        'saveMeetMenu
        '
        Me.saveMeetMenu.Name = "saveMeetMenu"
        Me.saveMeetMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.saveMeetMenu.Size = New System.Drawing.Size(194, 22)
        Me.saveMeetMenu.Text = "Save Meet"
        '
        'drgTxt
        '
        Me.drgTxt.AcceptsReturn = True
        Me.drgTxt.BackColor = System.Drawing.SystemColors.Window
        Me.drgTxt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.drgTxt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drgTxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.drgTxt.Location = New System.Drawing.Point(327, 27)
        Me.drgTxt.MaxLength = 0
        Me.drgTxt.Name = "drgTxt"
        Me.drgTxt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.drgTxt.Size = New System.Drawing.Size(254, 22)
        Me.drgTxt.TabIndex = 22
        Me.drgTxt.Text = "Text1"
        Me.drgTxt.Visible = False
        '
        'UseItalicsCheckbox
        '
        Me.UseItalicsCheckbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UseItalicsCheckbox.AutoSize = True
        Me.UseItalicsCheckbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseItalicsCheckbox.Location = New System.Drawing.Point(16, 657)
        Me.UseItalicsCheckbox.Name = "UseItalicsCheckbox"
        Me.UseItalicsCheckbox.Size = New System.Drawing.Size(284, 20)
        Me.UseItalicsCheckbox.TabIndex = 27
        Me.UseItalicsCheckbox.Text = "Show wrestlers with only one match in Italics"
        Me.UseItalicsCheckbox.UseVisualStyleBackColor = True
        '
        'RestartMeetSetupToolStripMenuItem
        '
        Me.RestartMeetSetupToolStripMenuItem.Name = "RestartMeetSetupToolStripMenuItem"
        Me.RestartMeetSetupToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.RestartMeetSetupToolStripMenuItem.Text = "Restart Meet Setup"
        '
        'MeetSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1078, 693)
        Me.Controls.Add(Me.UseItalicsCheckbox)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.drgTxt)
        Me.Controls.Add(Me.saveButton)
        Me.Controls.Add(Me.dispMode)
        Me.Controls.Add(Me.done)
        Me.Controls.Add(Me.EditRoster)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MeetSetup"
        Me.Text = "Meet Setup "
        Me.dispMode.ResumeLayout(False)
        Me._dispMode_TabPage0.ResumeLayout(False)
        CType(Me.PairingsTeamGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PairingsMenuStrip.ResumeLayout(False)
        CType(Me.matchesSoFar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opposition, System.ComponentModel.ISupportInitialize).EndInit()
        Me._dispMode_TabPage1.ResumeLayout(False)
        Me._dispMode_TabPage1.PerformLayout()
        CType(Me.MatGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents teamTabs As System.Windows.Forms.TabControl
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents firstYearOnly As System.Windows.Forms.CheckBox
    Public WithEvents enforceWeight As System.Windows.Forms.CheckBox
    Public WithEvents includeOwnTeam As System.Windows.Forms.CheckBox
    Public WithEvents saveButton As System.Windows.Forms.Button
    Public WithEvents EditRoster As System.Windows.Forms.Button
    Public WithEvents done As System.Windows.Forms.Button
    Public WithEvents dispMode As System.Windows.Forms.TabControl
    Public WithEvents _dispMode_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents PairingsTeamGrid As System.Windows.Forms.DataGridView
    Friend WithEvents RosterLast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RosterFirst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RosterAge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RosterWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RosterExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RosterSkill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RosterMatches As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents wrestler As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents currentMatches As System.Windows.Forms.Label
    Public WithEvents currentWrestler As System.Windows.Forms.Label
    Public WithEvents matchesSoFar As System.Windows.Forms.DataGridView
    Friend WithEvents LastName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Age As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Experience As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Skill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Matches As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents opposition As System.Windows.Forms.DataGridView
    Friend WithEvents Last As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents First As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Exp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents affinity As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents _dispMode_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents wrestlerStatus As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents notAttending As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents arriveLate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents leaveEarly As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents deleteWrestler As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents deletethismatch As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _FileMenu_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents SetupProgram As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents saveMeetMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents drgTxt As System.Windows.Forms.TextBox
    Friend WithEvents PairingsMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NotAttendingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArriveLateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeaveEarlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MatGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Optimize As System.Windows.Forms.Label
    Friend WithEvents UseItalicsCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents RestartMeetSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
