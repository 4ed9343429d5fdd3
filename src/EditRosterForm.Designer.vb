<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRosterForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRosterForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.done = New System.Windows.Forms.Button()
        Me.saveRoster = New System.Windows.Forms.Button()
        Me.ErrorOut = New System.Windows.Forms.Label()
        Me.AddNewWrestler = New System.Windows.Forms.Button()
        Me.TeamRosterGrid = New System.Windows.Forms.DataGridView()
        Me.Attending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Last = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.First = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Birthday = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Experience = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Skill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.w = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RosterMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PermanentlyRemoveFromRosterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeaveEarlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArriveLateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TeamLabel = New System.Windows.Forms.Label()
        Me.TeamSymbolLabel = New System.Windows.Forms.Label()
        Me.Browse = New System.Windows.Forms.Button()
        Me.TeamFileLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.TeamRosterGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RosterMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'done
        '
        Me.done.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.done.BackColor = System.Drawing.SystemColors.Control
        Me.done.Cursor = System.Windows.Forms.Cursors.Default
        Me.done.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.done.Location = New System.Drawing.Point(600, 564)
        Me.done.Name = "done"
        Me.done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.done.Size = New System.Drawing.Size(104, 29)
        Me.done.TabIndex = 1
        Me.done.Text = "Done"
        Me.done.UseVisualStyleBackColor = True
        '
        'saveRoster
        '
        Me.saveRoster.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveRoster.BackColor = System.Drawing.SystemColors.Control
        Me.saveRoster.Cursor = System.Windows.Forms.Cursors.Default
        Me.saveRoster.Enabled = False
        Me.saveRoster.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveRoster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.saveRoster.Location = New System.Drawing.Point(452, 564)
        Me.saveRoster.Name = "saveRoster"
        Me.saveRoster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.saveRoster.Size = New System.Drawing.Size(140, 29)
        Me.saveRoster.TabIndex = 3
        Me.saveRoster.Text = "Save Roster File"
        Me.saveRoster.UseVisualStyleBackColor = True
        '
        'ErrorOut
        '
        Me.ErrorOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ErrorOut.ForeColor = System.Drawing.Color.Red
        Me.ErrorOut.Location = New System.Drawing.Point(33, 556)
        Me.ErrorOut.Name = "ErrorOut"
        Me.ErrorOut.Size = New System.Drawing.Size(289, 44)
        Me.ErrorOut.TabIndex = 26
        Me.ErrorOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddNewWrestler
        '
        Me.AddNewWrestler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddNewWrestler.Location = New System.Drawing.Point(328, 564)
        Me.AddNewWrestler.Name = "AddNewWrestler"
        Me.AddNewWrestler.Size = New System.Drawing.Size(118, 29)
        Me.AddNewWrestler.TabIndex = 25
        Me.AddNewWrestler.Text = "Add Wrestlers"
        Me.AddNewWrestler.UseVisualStyleBackColor = True
        '
        'TeamRosterGrid
        '
        Me.TeamRosterGrid.AllowUserToAddRows = False
        Me.TeamRosterGrid.AllowUserToDeleteRows = False
        Me.TeamRosterGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TeamRosterGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TeamRosterGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.TeamRosterGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TeamRosterGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Attending, Me.Last, Me.First, Me.Birthday, Me.Weight, Me.Experience, Me.Skill, Me.w})
        Me.TeamRosterGrid.ContextMenuStrip = Me.RosterMenuStrip
        Me.TeamRosterGrid.Location = New System.Drawing.Point(38, 89)
        Me.TeamRosterGrid.Name = "TeamRosterGrid"
        Me.TeamRosterGrid.RowHeadersVisible = False
        Me.TeamRosterGrid.RowHeadersWidth = 20
        Me.TeamRosterGrid.Size = New System.Drawing.Size(683, 464)
        Me.TeamRosterGrid.TabIndex = 0
        '
        'Attending
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Attending.DefaultCellStyle = DataGridViewCellStyle2
        Me.Attending.Frozen = True
        Me.Attending.HeaderText = "Attending?"
        Me.Attending.Name = "Attending"
        Me.Attending.ReadOnly = True
        Me.Attending.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Attending.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Attending.Width = 80
        '
        'Last
        '
        Me.Last.Frozen = True
        Me.Last.HeaderText = "Last"
        Me.Last.Name = "Last"
        '
        'First
        '
        Me.First.Frozen = True
        Me.First.HeaderText = "First"
        Me.First.Name = "First"
        '
        'Birthday
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Birthday.DefaultCellStyle = DataGridViewCellStyle3
        Me.Birthday.Frozen = True
        Me.Birthday.HeaderText = "Birthday"
        Me.Birthday.Name = "Birthday"
        '
        'Weight
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Weight.DefaultCellStyle = DataGridViewCellStyle4
        Me.Weight.Frozen = True
        Me.Weight.HeaderText = "Weight"
        Me.Weight.Name = "Weight"
        '
        'Experience
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Experience.DefaultCellStyle = DataGridViewCellStyle5
        Me.Experience.Frozen = True
        Me.Experience.HeaderText = "Experience"
        Me.Experience.Name = "Experience"
        '
        'Skill
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Skill.DefaultCellStyle = DataGridViewCellStyle6
        Me.Skill.Frozen = True
        Me.Skill.HeaderText = "Skill"
        Me.Skill.Name = "Skill"
        '
        'w
        '
        Me.w.Frozen = True
        Me.w.HeaderText = "w"
        Me.w.Name = "w"
        Me.w.Visible = False
        '
        'RosterMenuStrip
        '
        Me.RosterMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PermanentlyRemoveFromRosterToolStripMenuItem, Me.LeaveEarlyToolStripMenuItem, Me.ArriveLateToolStripMenuItem})
        Me.RosterMenuStrip.Name = "RosterMenuStrip"
        Me.RosterMenuStrip.Size = New System.Drawing.Size(255, 70)
        '
        'PermanentlyRemoveFromRosterToolStripMenuItem
        '
        Me.PermanentlyRemoveFromRosterToolStripMenuItem.Name = "PermanentlyRemoveFromRosterToolStripMenuItem"
        Me.PermanentlyRemoveFromRosterToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.PermanentlyRemoveFromRosterToolStripMenuItem.Text = "Permanently Remove From Roster"
        '
        'LeaveEarlyToolStripMenuItem
        '
        Me.LeaveEarlyToolStripMenuItem.Name = "LeaveEarlyToolStripMenuItem"
        Me.LeaveEarlyToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.LeaveEarlyToolStripMenuItem.Text = "Leave Early"
        '
        'ArriveLateToolStripMenuItem
        '
        Me.ArriveLateToolStripMenuItem.Name = "ArriveLateToolStripMenuItem"
        Me.ArriveLateToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.ArriveLateToolStripMenuItem.Text = "Arrive Late"
        '
        'TeamLabel
        '
        Me.TeamLabel.AutoSize = True
        Me.TeamLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TeamLabel.Location = New System.Drawing.Point(155, 9)
        Me.TeamLabel.Name = "TeamLabel"
        Me.TeamLabel.Size = New System.Drawing.Size(81, 16)
        Me.TeamLabel.TabIndex = 17
        Me.TeamLabel.Text = "Team Name:"
        Me.TeamLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TeamSymbolLabel
        '
        Me.TeamSymbolLabel.AutoSize = True
        Me.TeamSymbolLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TeamSymbolLabel.Location = New System.Drawing.Point(155, 32)
        Me.TeamSymbolLabel.Name = "TeamSymbolLabel"
        Me.TeamSymbolLabel.Size = New System.Drawing.Size(56, 16)
        Me.TeamSymbolLabel.TabIndex = 19
        Me.TeamSymbolLabel.Text = "Symbol:"
        '
        'Browse
        '
        Me.Browse.Location = New System.Drawing.Point(561, 25)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(143, 30)
        Me.Browse.TabIndex = 20
        Me.Browse.Text = "Change Roster File"
        Me.Browse.UseVisualStyleBackColor = True
        '
        'TeamFileLabel
        '
        Me.TeamFileLabel.AutoSize = True
        Me.TeamFileLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TeamFileLabel.Location = New System.Drawing.Point(155, 57)
        Me.TeamFileLabel.Name = "TeamFileLabel"
        Me.TeamFileLabel.Size = New System.Drawing.Size(68, 16)
        Me.TeamFileLabel.TabIndex = 21
        Me.TeamFileLabel.Text = "Team File:"
        Me.TeamFileLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(68, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 16)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Team Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(93, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Symbol:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(116, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "File:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditRosterForm
        '
        Me.AcceptButton = Me.done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(750, 604)
        Me.Controls.Add(Me.AddNewWrestler)
        Me.Controls.Add(Me.saveRoster)
        Me.Controls.Add(Me.done)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ErrorOut)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TeamFileLabel)
        Me.Controls.Add(Me.Browse)
        Me.Controls.Add(Me.TeamSymbolLabel)
        Me.Controls.Add(Me.TeamLabel)
        Me.Controls.Add(Me.TeamRosterGrid)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(136, 22)
        Me.MaximumSize = New System.Drawing.Size(766, 10000)
        Me.MinimumSize = New System.Drawing.Size(766, 38)
        Me.Name = "EditRosterForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Team Roster"
        CType(Me.TeamRosterGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RosterMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents done As System.Windows.Forms.Button
    Friend WithEvents TeamRosterGrid As System.Windows.Forms.DataGridView
    Public WithEvents saveRoster As System.Windows.Forms.Button
    Friend WithEvents TeamLabel As System.Windows.Forms.Label
    Friend WithEvents TeamSymbolLabel As System.Windows.Forms.Label
    Friend WithEvents Browse As System.Windows.Forms.Button
    Friend WithEvents TeamFileLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AddNewWrestler As System.Windows.Forms.Button
    Friend WithEvents RosterMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LeaveEarlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArriveLateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PermanentlyRemoveFromRosterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorOut As System.Windows.Forms.Label
    Friend WithEvents Attending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Last As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents First As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Birthday As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Experience As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Skill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents w As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
