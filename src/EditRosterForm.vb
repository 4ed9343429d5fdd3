''' <summary>
''' Shows one team's roster in a grid, one row per wrestler, and lets the user edit, add, remove and
''' mark attendance. SetupRoster must run first: it stores the team, rebuilds and sorts the rows and
''' resets the Save button. Each row carries its Wrestler object in the last column, so handlers
''' reach the wrestler by grid row even after sorting, and edits are written straight into it during
''' cell validation. The enabled state of the Save button doubles as the unsaved-changes flag that
''' Done checks before closing.
''' </summary>
Friend Class EditRosterForm
  ''' <summary>
  ''' Values double as grid column indices, so this order must match the array built in setupRow.
  ''' </summary>
  Private Enum WrestlerCol
    Attending
    LastName
    FirstName
    Birthday
    Weight
    Experience
    Skill
    Wrestler
  End Enum
  Private m_team As Team
  Private m_strikeoutFont As Font = New Font(DefaultFont.Name, DefaultFont.Size, FontStyle.Strikeout, GraphicsUnit.Point, CType(0, Byte))
  ''' <summary>
  ''' Opaque mid-gray, used as the text color for rows of wrestlers who are not attending.
  ''' </summary>
  Private m_notThereColor As Color = Color.FromArgb(&HFF808080)
  Private Property inteam As Object
  ''' <summary>
  ''' Attending is shown as "Yes"/"No" text, and the Wrestler itself fills the last column so
  ''' GetWrestler can recover it later.
  ''' </summary>
  Sub setupRow(ByRef w As Wrestler)
    Me.TeamRosterGrid.Rows.Add( _
          New Object() {If(w.Attending, "Yes", "No"), w.LastName, w.FirstName, w.Birthday.ToShortDateString(), w.Weight, w.Experience, w.Skill, w})
  End Sub

  Sub SetupRoster(ByRef team As Team)
    Me.m_team = team
    With Me.TeamRosterGrid
      Dim wr As Wrestler
      .Rows.Clear()
      For Each wr In team.Members
        setupRow(wr)
      Next
      ' Sorting is done after all rows are added; because each row keeps its own Wrestler, row
      ' indices stay valid for GetWrestler afterward.
      .Sort(.Columns(WrestlerCol.LastName), System.ComponentModel.ListSortDirection.Ascending)
    End With
    Me.TeamLabel.Text = Me.m_team.TeamName
    Me.TeamFileLabel.Text = Me.m_team.TeamFileName
    Me.TeamSymbolLabel.Text = Me.m_team.TeamSymbol
    Me.ErrorOut.Text = ""
    ' A freshly loaded roster counts as having no unsaved changes.
    Me.saveRoster.Enabled = False
  End Sub

  Private Sub done_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles done.Click
    ' An enabled Save button means changes have not been written yet, so the user is asked before
    ' the form closes.
    If Me.saveRoster.Enabled Then
      If MsgBox("Do you want to save changes to roster file?", MsgBoxStyle.YesNo, "Save roster changes?") = MsgBoxResult.Yes Then
        Me.m_team.WriteRoster()
      End If
    End If
    Me.Close()
  End Sub
  Private Sub saveRoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveRoster.Click
    Me.m_team.WriteRoster()
    Me.saveRoster.Enabled = False
  End Sub
  ''' <summary>
  ''' Row is a grid index as currently sorted, not a position in team.Members.
  ''' </summary>
  Private Function GetWrestler(ByVal row As Integer) As Wrestler
    Return CType(Me.TeamRosterGrid.Rows.Item(row).Cells.Item(WrestlerCol.Wrestler).Value, Wrestler)
  End Function
  Private Sub TeamRosterGrid_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles TeamRosterGrid.CellFormatting
    ' Called for the header row too (row = -1), which has no wrestler
    If e.RowIndex < 0 Then Return
    Dim w As Wrestler = GetWrestler(e.RowIndex)
    Dim nothere = Not w.Attending
    If nothere Then
      e.CellStyle.Font = Me.m_strikeoutFont
      e.CellStyle.ForeColor = Me.m_notThereColor
    Else
      e.CellStyle.Font = DefaultFont
      ' Attending wrestlers use the team color; only the two name cells also get the wrestler's
      ' own background color.
      e.CellStyle.ForeColor = Me.m_team.TeamColor
      If (e.ColumnIndex = WrestlerCol.FirstName) Or (e.ColumnIndex = WrestlerCol.LastName) Then
        e.CellStyle.BackColor = w.BackgroundColor
      End If
    End If
  End Sub
  Private Sub TeamRosterGrid_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TeamRosterGrid.CellValidating
    ' Values are written into the Wrestler here, before the grid commits them; if a conversion
    ' throws, for example on "abc" in Weight, e.Cancel keeps the user in the cell and the message
    ' is shown.
    Dim w As Wrestler = GetWrestler(e.RowIndex)
    Dim c As DataGridViewCell = Me.TeamRosterGrid.Item(e.ColumnIndex, e.RowIndex)
    Try
      Select Case e.ColumnIndex
        Case WrestlerCol.Attending
          ' Attendance is toggled by CellClick, not by typing, so there is nothing to copy.
          Return
        Case WrestlerCol.FirstName
          w.FirstName = CType(c.EditedFormattedValue, String)
        Case WrestlerCol.LastName
          w.LastName = CType(c.EditedFormattedValue, String)
        Case WrestlerCol.Birthday
          w.Birthday = CType(c.EditedFormattedValue, Date)
        Case WrestlerCol.Weight
          w.Weight = CType(c.EditedFormattedValue, Double)
        Case WrestlerCol.Experience
          w.Experience = CType(c.EditedFormattedValue, Integer)
        Case WrestlerCol.Skill
          w.Skill = CType(c.EditedFormattedValue, Integer)
      End Select
      Me.ErrorOut.Text = ""
    Catch ex As Exception
      e.Cancel = True
      Me.ErrorOut.Text = ex.Message
    End Try
  End Sub
  Private Sub TeamRosterGrid_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles TeamRosterGrid.DataError
    ' Mono refuses a value of the wrong type here, before CellValidating runs.
    Me.ErrorOut.Text = e.Exception.Message
  End Sub
  Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
    If MsgBox("Are you sure you want to change roster files? All current changes will be lost.", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
      Dim tf As New TeamForm()
      tf.Setup("Pick New File for Visiting Team", Me.m_team)
      ' Any result but Cancel re-imports into the same Team object, and SetupRoster then rebuilds
      ' the grid and disables Save.
      If Windows.Forms.DialogResult.Cancel <> tf.ShowDialog() Then
        Me.m_team.ImportRoster()
        Me.SetupRoster(Me.m_team)
      End If
    End If
  End Sub
  Private Sub AddNewWrestler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewWrestler.Click
    Dim wf As New EditWrestlerForm()
    Dim w As New Wrestler()
    Dim n As Integer
    w.MyTeam = Me.m_team
    ' The member count before the dialog is compared afterward to decide whether the roster
    ' changed; the dialog result itself is not checked.
    n = Me.m_team.getCount
    wf.Setup(w, "Add New Wrestler", False)
    wf.ShowDialog()
    Me.SetupRoster(Me.m_team)
    If Me.m_team.getCount <> n Then Me.saveRoster.Enabled = True
  End Sub
  Private Sub LeaveEarlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveEarlyToolStripMenuItem.Click
    ' CurrentRow is expected to exist because RosterMenuStrip_Opening cancels the menu when there
    ' is none.
    Dim r As Integer = Me.TeamRosterGrid.CurrentRow.Index
    Dim w As Wrestler = GetWrestler(r)
    ' These flags do not enable Save; the row is repainted so its formatting is redrawn.
    w.LeaveEarly = Not w.LeaveEarly
    Me.TeamRosterGrid.InvalidateRow(r)
  End Sub
  Private Sub ArriveLateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArriveLateToolStripMenuItem.Click
    Dim r As Integer = Me.TeamRosterGrid.CurrentRow.Index
    Dim w As Wrestler = GetWrestler(r)
    w.ArriveLate = Not w.ArriveLate
    Me.TeamRosterGrid.InvalidateRow(r)
  End Sub
  Private Sub PermanentlyRemoveFromRosterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PermanentlyRemoveFromRosterToolStripMenuItem.Click
    Dim r As Integer = Me.TeamRosterGrid.CurrentRow.Index
    Dim w As Wrestler = GetWrestler(r)
    If MsgBox("Are you sure you want to permanently remove '" & w.FullName & "' from the roster?", MsgBoxStyle.YesNo, "Remove Wrestler From Roster") = MsgBoxResult.Yes Then
      ' Both the grid row and the team member are removed, keeping the grid and the team in step.
      Me.TeamRosterGrid.Rows.RemoveAt(r)
      Me.m_team.RemoveMember(w)
      Me.saveRoster.Enabled = True
    End If
  End Sub
  Private Sub RosterMenuStrip_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RosterMenuStrip.Opening
    ' The menu text and check marks are refreshed from the current row each time it opens. With no
    ' current row there is nobody for the menu to act on, so it stays shut.
    If Me.TeamRosterGrid.CurrentRow Is Nothing Then
      e.Cancel = True
      Return
    End If
    Dim w As Wrestler = CType(Me.TeamRosterGrid.CurrentRow.Cells.Item(WrestlerCol.Wrestler).Value, Wrestler)
    Me.PermanentlyRemoveFromRosterToolStripMenuItem.Text = "Permanently Remove '" & w.FullName & "' From Roster"
    Me.LeaveEarlyToolStripMenuItem.Checked = w.LeaveEarly
    Me.ArriveLateToolStripMenuItem.Checked = w.ArriveLate
  End Sub
  Private Sub TeamRosterGrid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TeamRosterGrid.CellValueChanged
    If e.RowIndex >= 0 Then
      Me.TeamRosterGrid.InvalidateRow(e.RowIndex)
      ' Attendance changes repaint the row but do not count as roster changes to save.
      If e.ColumnIndex <> WrestlerCol.Attending Then
        Me.saveRoster.Enabled = True
      End If
    End If
  End Sub
  Private Sub TeamRosterGrid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TeamRosterGrid.CellClick
    ' RowIndex -1 is the header row, which holds no wrestler.
    If e.RowIndex >= 0 And e.ColumnIndex = WrestlerCol.Attending Then
      Dim w As Wrestler = GetWrestler(e.RowIndex)
      w.Attending = Not w.Attending
      ' Setting the cell raises CellValueChanged for the Attending column, which repaints but
      ' leaves Save alone.
      Me.TeamRosterGrid.Item(e.ColumnIndex, e.RowIndex).Value = If(w.Attending, "Yes", "No")
      Me.TeamRosterGrid.InvalidateRow(e.RowIndex)
    End If
  End Sub
  Private Sub EditRosterForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Bounds are saved only in the Normal state, so a minimized or maximized window does not
    ' overwrite the stored size and position.
    If Me.WindowState = Windows.Forms.FormWindowState.Normal Then
      My.Settings.EditRosterPos = Me.Location
      My.Settings.EditRosterSize = Me.Size
      My.Settings.Save()
    End If
  End Sub

  Private Sub EditRosterForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    ' An empty stored size means nothing was saved yet, and the designer's size and position are
    ' kept.
    If Not My.Settings.EditRosterSize.IsEmpty Then
      Me.Size = My.Settings.EditRosterSize
      Me.Location = My.Settings.EditRosterPos
    End If
    Wrestling.SetDoubleBuffered(Me.TeamRosterGrid, True)
  End Sub
End Class
