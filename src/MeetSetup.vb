' Runs the meet setup window, where bouts are paired up for each team and then laid out on mats.
' In the pairings view a tab per team lists its attending wrestlers; the current row, held in
' m_currRow, drives two side lists: that wrestler's existing bouts and the possible opponents from
' the shared teams list, sorted by affinity. Double-clicking an opponent adds a bout, and
' double-clicking an existing bout removes it. The mat view shows three columns per entry of
' MeetMats, with one row per match slot; bouts can be dragged between slots, and clicking a header
' reorders that mat. Every change sets the dirty flag, which Done, the save items and closing the
' form act on.
Imports System.Drawing.Color
Imports System.ComponentModel

Public Class MeetSetup


    ''' <summary>
    ''' Team whose tab is selected; its index in teams matches the tab index because the tabs are
    ''' added in the same order.
    ''' </summary>
    Private m_currentTeam As Team
    ''' <summary>
    ''' Row of PairingsTeamGrid whose wrestler is current, with the Wrestler object in cell 7;
    ''' Nothing when the grid is empty.
    ''' </summary>
    Private m_currRow As DataGridViewRow
    ''' <summary>
    ''' Bout picked up by a left mouse-down on MatGrid; it is only used while drgTxt is visible.
    ''' </summary>
    Private m_dragBout As Bout
    Private m_isDirty As Boolean

    ''' <summary>
    ''' Setting True also enables the save button; clearing goes only through ClearDirty, which
    ''' leaves the button enabled.
    ''' </summary>
    Private Property IsDirty As Boolean
        Get
            Return m_isDirty
        End Get
        Set(ByVal value As Boolean)
            ' leave it set once it has been set true
            If value Then
                Me.saveButton.Enabled = value
                m_isDirty = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Used after a save or a declined save prompt, so that Done and FormClosing see the form as
    ''' clean and let it close.
    ''' </summary>
    Private Sub ClearDirty()
        m_isDirty = False
    End Sub


    ''' <summary>
    ''' The roster dialog may change who attends, so the grid is rebuilt afterwards and the meet is
    ''' marked changed without checking whether anything was edited.
    ''' </summary>
    Private Sub editRoster_Click(ByVal eventSender As System.Object, _
                                 ByVal eventArgs As System.EventArgs) _
                                 Handles EditRoster.Click
        Dim d As EditRosterForm = New EditRosterForm
        d.SetupRoster(m_currentTeam)
        d.ShowDialog()
        d.Dispose()
        IsDirty = True
        LoadGrid()
    End Sub

    Private Sub MeetSetup_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles MyBase.Load
        ' An empty stored size means no window geometry was saved yet, so the designer size and
        ' position stay.
        If Not My.Settings.MatchupSize.IsEmpty Then
            Me.Size = My.Settings.MatchupSize
            Me.Location = My.Settings.MatchupPos
        End If

        Me.Text = "Meet Setup for " & MeetFullFileName

        For Each t In teams
            teamTabs.TabPages.Add(t.TeamSymbol)
        Next

        ' Needs at least one team in teams; the first tab starts selected.
        m_currentTeam = teams(0)

        ClearDirty()

        SetDoubleBuffered(PairingsTeamGrid, True)
        SetDoubleBuffered(MatGrid, True)
        SetDoubleBuffered(opposition, True)
        SetDoubleBuffered(matchesSoFar, True)
        ' LoadGrid hides the italics checkbox, so setting Checked below doesn't trigger a mat grid
        ' reload through UseItalics_CheckedChanged.
        LoadGrid()

        UseItalicsCheckbox.Checked = True

    End Sub

    Private Sub dispMode_SelectedIndexChanged(ByVal eventSender As System.Object, _
                                              ByVal eventArgs As System.EventArgs) _
                                              Handles dispMode.SelectedIndexChanged

        ' Index 1 is the mat view: the column set is rebuilt every time it is chosen, so mats
        ' changed since the last visit get their columns. Any other index returns to the pairings
        ' controls and refreshes the side lists.
        If dispMode.SelectedIndex = 1 Then
            Optimize.Visible = True
            UseItalicsCheckbox.Visible = True
            EditRoster.Enabled = False
            EditRoster.Visible = False
            SetupMatGrid()
            LoadMatGrid()

        Else
            Optimize.Visible = False
            UseItalicsCheckbox.Visible = False
            EditRoster.Enabled = True
            EditRoster.Visible = True
            LoadOpposition()
        End If
    End Sub


    ''' <summary>
    ''' Does nothing when clean. Answering No to the prompt clears the flag and discards nothing on
    ''' disk, so the caller then treats the form as closable. A failed save leaves the flag set,
    ''' which keeps Done and FormClosing from closing the form.
    ''' </summary>
    Private Sub DoSave(ByVal prompt As Boolean)
        If (Not IsDirty) Then Return

        If (prompt) Then
            If (MsgBox("Do you want to save changes to meet files?", _
                            MsgBoxStyle.YesNo, "Save Meet Files?") <> MsgBoxResult.Yes) Then
                ClearDirty()
                Return
            End If
        End If

        Try
            SaveAllMeetFiles(False)
            ClearDirty()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, _
                        MsgBoxStyle.OkOnly, "Error Saving Meet Files")
        End Try

    End Sub

    Private Sub save_Click(ByVal eventSender As System.Object, _
                                   ByVal eventArgs As System.EventArgs) _
                                   Handles saveButton.Click
        ' Forcing the flag lets an explicit save write the files even when no change was recorded.
        IsDirty = True
        DoSave(False)
    End Sub


    Private Sub Done_Click(ByVal eventSender As System.Object, _
                                   ByVal eventArgs As System.EventArgs) _
                                   Handles done.Click
        ' When this closes the form, FormClosing calls DoSave(True) again, but the flag is already
        ' clear, so there is no second prompt.
        DoSave(True)
        ' If isDirty is still True, clicking on yes to save
        ' will mark it false. Most likely condition not saving
        If (Not IsDirty) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Row layout: columns 0 to 6 hold names, age, weight, experience, skill and bout count. With
    ''' boutnum &gt; 0, column 7 holds the bout number and the Wrestler sits in column 8; otherwise
    ''' the Wrestler is in column 7. GetCurrentWrestler reads column 7 and
    ''' matchesSoFar_CellDoubleClick reads column 8, which relies on this layout.
    ''' </summary>
    Private Sub AddWrestlerToRow(ByRef grid As DataGridView, ByRef w As Wrestler, ByVal boutnum As Integer)
        Dim n As Integer
        Dim Row As DataGridViewRow
        If boutnum > 0 Then
            n = grid.Rows.Add({w.LastName, w.FirstName, w.Age, w.Weight, w.Experience, w.Skill, w.NumberOfBouts(), boutnum, w})
        Else
            n = grid.Rows.Add({w.LastName, w.FirstName, w.Age, w.Weight, w.Experience, w.Skill, w.NumberOfBouts(), w})
        End If
        Row = grid.Rows(n)
        ' Name cells take the wrestler's background color with text in the team color; the bout
        ' count is shown in blue.
        Row.Cells(0).Style.BackColor = w.BackgroundColor
        Row.Cells(1).Style.BackColor = w.BackgroundColor
        Row.Cells(0).Style.ForeColor = w.MyTeam.TeamColor
        Row.Cells(1).Style.ForeColor = w.MyTeam.TeamColor
        Row.Cells(6).Style.ForeColor = Blue
    End Sub

    ''' <summary>
    ''' Rebuilds the team grid with only the attending members of m_currentTeam, sorted by last
    ''' name, and makes the first row current. If no one attends, both side lists are emptied
    ''' instead.
    ''' </summary>
    Private Sub LoadGrid()
        If (m_currentTeam Is Nothing) Then Return

        Optimize.Visible = False
        UseItalicsCheckbox.Visible = False
        EditRoster.Enabled = True
        EditRoster.Visible = True

        With PairingsTeamGrid
            .Rows.Clear()
            ' The old row object no longer belongs to the grid after Clear, so the stale reference
            ' is dropped before any row is re-entered.
            m_currRow = Nothing
            For Each w As Wrestler In m_currentTeam.Members
                If w.Attending Then
                    AddWrestlerToRow(PairingsTeamGrid, w, 0)
                End If
            Next

            .Sort(.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            If .Rows.Count > 0 Then
                ' Making a cell current raises RowEnter only when the current row changes, so
                ' m_currRow and the opposition lists are updated here as well.
                .CurrentCell = .Rows(0).Cells(0)
                .Rows(0).Selected = True
                m_currRow = .Rows(0)
                LoadOpposition()
            Else
                matchesSoFar.Rows.Clear()
                opposition.Rows.Clear()
            End If
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End With
    End Sub

    Private Sub enforceWeight_CheckStateChanged(ByVal eventSender As System.Object, _
                                                         ByVal eventArgs As System.EventArgs) _
                                                Handles enforceWeight.CheckedChanged
        LoadOpposition()
    End Sub

    Private Sub firstYearOnly_CheckStateChanged(ByVal eventSender As System.Object, _
                                                         ByVal eventArgs As System.EventArgs) _
                                                Handles firstYearOnly.CheckedChanged
        LoadOpposition()
    End Sub

    Private Sub includeOwnTeam_CheckStateChanged(ByVal eventSender As System.Object, _
                                                      ByVal eventArgs As System.EventArgs) _
                                                Handles includeOwnTeam.CheckedChanged
        LoadOpposition()
    End Sub

    Public Sub saveMeetMenu_Click(ByVal eventSender As System.Object, _
                                  ByVal eventArgs As System.EventArgs) _
                                  Handles saveMeetMenu.Click
        IsDirty = True
        DoSave(False)
    End Sub

    Public Sub SetupProgram_Click(ByVal eventSender As System.Object, _
                                  ByVal eventArgs As System.EventArgs) _
                                  Handles SetupProgram.Click
        Dim sf = New SetupForm
        sf.ShowDialog()
        sf.Dispose()
        IsDirty = True
    End Sub

    Private Sub DisplayStatsFor(ByRef guy As Wrestler)
        ' Fills matchesSoFar with the opponent in each of this wrestler's bouts. Either side of a
        ' bout may be this wrestler, so the other side is chosen by reference comparison.
        currentMatches.Text = "Current matches for " & guy.FullName & " :"
        matchesSoFar.Rows.Clear()
        For Each b As Bout In guy.Bouts
            Dim opp As Wrestler = b.Wrestler2
            If opp Is guy Then opp = b.Wrestler1
            AddWrestlerToRow(matchesSoFar, opp, b.BoutNumber)
        Next
        matchesSoFar.ClearSelection()
    End Sub

    ''' <summary>
    ''' Returns Nothing when no pairings row is current, which the menu and double-click handlers
    ''' check before acting.
    ''' </summary>
    Private Function GetCurrentWrestler() As Wrestler
        Dim currentWrestler As Wrestler = Nothing
        If Not m_currRow Is Nothing Then
            currentWrestler = CType(m_currRow.Cells(7).Value, Wrestler)
        End If
        Return currentWrestler
    End Function

    ''' <summary>
    ''' Shared refresh for the side lists, called whenever the current wrestler, a filter checkbox
    ''' or a bout changes.
    ''' </summary>
    Private Sub LoadOpposition()
        Dim guy As Wrestler = GetCurrentWrestler()
        If (guy Is Nothing) Then Return
        DisplayStatsFor(guy)
        FindBestMatches(guy)
    End Sub

    ''' <summary>
    ''' Adds each member who passes CanWrestle under the weight and first-year checkboxes. The
    ''' Wrestler object goes in column 7 and the affinity toward guy in column 8, which
    ''' FindBestMatches sorts on.
    ''' </summary>
    Private Sub AddPossibleMatches(ByRef inTeam As Team, _
                                    ByRef guy As Wrestler)
        For Each w In inTeam.Members
            If (w.CanWrestle(guy, enforceWeight.Checked, False, firstYearOnly.Checked)) Then
                Dim Row As DataGridViewRow
                Dim n As Integer
                n = opposition.Rows.Add({w.LastName, w.FirstName, w.Age, w.Weight, w.Experience, w.Skill, w.NumberOfBouts(), w, w.GetAffinityFor(guy)})
                Row = opposition.Rows(n)
                Row.Cells(0).Style.BackColor = w.BackgroundColor
                Row.Cells(1).Style.BackColor = w.BackgroundColor
                Row.Cells(0).Style.ForeColor = w.MyTeam.TeamColor
                Row.Cells(1).Style.ForeColor = w.MyTeam.TeamColor
                Row.Cells(6).Style.ForeColor = Blue
            End If
        Next
    End Sub

    ''' <summary>
    ''' Searches every team except the current one, unless includeOwnTeam is checked. Sorting by
    ''' column 8 ascending puts the lowest affinity value at the top.
    ''' </summary>
    Private Sub FindBestMatches(ByRef guy As Wrestler)
        With opposition
            .Rows.Clear()
            For Each t In teams
                If (t IsNot m_currentTeam Or includeOwnTeam.Checked) Then
                    AddPossibleMatches(t, guy)
                End If
            Next
            .Sort(.Columns(8), System.ComponentModel.ListSortDirection.Ascending)
        End With
    End Sub

    Private Sub fillInRow(ByRef row As DataGridViewRow, ByVal matchNum As Integer)
        ' Static, so the italic font is created once for the form instance and shared by all cells
        ' that use it.
        Static italicFont As New Font(DefaultFont.Name, DefaultFont.Size, FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
        ' icol steps by three per mat, matching SetupMatGrid: the bout number, then wrestler 1,
        ' then wrestler 2. It still advances when a mat has no bout at this match number, which
        ' leaves those three cells empty.
        Dim icol As Integer = 0
        For Each m As WMat In MeetMats
            Dim b As Bout = m.GetBout(matchNum)
            If (b IsNot Nothing) Then
                Dim w1 As Wrestler = b.Wrestler1
                Dim w2 As Wrestler = b.Wrestler2
                ' The flags are decoded as 2 for the second wrestler and 1 for the first. For
                ' example 3 marks both: 3 minus 2 leaves 1. Each double-booked wrestler's cell is
                ' shown in pink.
                Dim overlapFlags As Integer = BoutOverlaps(b, matchNum)
                Dim dblbooked1 As Boolean = False
                Dim dblbooked2 As Boolean = False
                If overlapFlags >= 2 Then
                    dblbooked2 = True
                    overlapFlags = overlapFlags - 2
                End If
                If overlapFlags = 1 Then
                    dblbooked1 = True
                End If

                row.Cells(icol).Value = b.BoutNumber.ToString()
                ' The bout number cell shows the color of the bout's default mat, so a bout placed
                ' on a different mat stands out.
                row.Cells(icol).Style.BackColor = b.DefaultMat.Color

                Dim c = row.Cells(icol + 1)
                c.Value = w1.FullName
                c.Style.ForeColor = w1.MyTeam.TeamColor
                If dblbooked1 Then
                    c.Style.BackColor = Pink
                Else
                    c.Style.BackColor = w1.BackgroundColor
                End If
                ' In italics mode, wrestlers with exactly one bout are shown in italic type.
                If UseItalicsCheckbox.Checked And w1.NumberOfBouts = 1 Then
                    c.Style.Font = italicFont
                End If

                c = row.Cells(icol + 2)
                c.Value = w2.FullName
                c.Style.ForeColor = w2.MyTeam.TeamColor
                If dblbooked2 Then
                    c.Style.BackColor = Pink
                Else
                    c.Style.BackColor = w2.BackgroundColor
                End If
                If UseItalicsCheckbox.Checked And w2.NumberOfBouts = 1 Then
                    c.Style.Font = italicFont
                End If

            End If
            icol = icol + 3
        Next
    End Sub

    ''' <summary>
    ''' Builds three fixed-width, unsortable columns per mat. Only the wrestler 1 column carries the
    ''' mat heading, so the three together read as one mat block.
    ''' </summary>
    Private Sub SetupMatGrid()
        With MatGrid
            Dim i As Integer
            .Columns.Clear()
            For Each m In MeetMats
                i = .Columns.Add("matchNum", " ")
                .Columns(i).Width = 40
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                i = .Columns.Add("w1", m.MatNameColHeading)
                .Columns(i).Width = 120
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable

                i = .Columns.Add("w2", " ")
                .Columns(i).Width = 120
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With
    End Sub

    ''' <summary>
    ''' Rows equal the longest mat's bout count. For example, mats with 5 and 8 bouts give 8 rows,
    ''' and the first mat's cells in rows 5 to 7 stay blank.
    ''' </summary>
    Private Sub LoadMatGrid()
        Dim maxBouts As Integer = 0
        With MatGrid
            ' Captured before Rows.Clear, which resets scrolling. It is -1 when the grid has no
            ' rows, hence the checks before restoring.
            Dim firstScrollingRow As Integer = .FirstDisplayedScrollingRowIndex
            For Each m In MeetMats
                If m.Count > maxBouts Then maxBouts = m.Count
            Next

            .Rows.Clear()
            For r As Integer = 0 To maxBouts - 1
                .Rows.Add()
                Dim Row = .Rows(r)
                ' The row index doubles as the match number passed to each mat's GetBout.
                fillInRow(Row, r)
            Next

            .ClearSelection()

            ' Fewer rows than before scroll to the last one.
            If firstScrollingRow >= .Rows.Count Then firstScrollingRow = .Rows.Count - 1
            ' Row 0 is where the grid starts after a reload anyway, so only a later row needs
            ' restoring.
            If firstScrollingRow > 0 Then
                .FirstDisplayedScrollingRowIndex = firstScrollingRow
            End If

        End With
    End Sub

    Private Sub teamTabs_SelectedIndexChanged(ByVal eventSender As System.Object, _
                                              ByVal eventArgs As System.EventArgs) _
                                              Handles teamTabs.SelectedIndexChanged
        m_currentTeam = teams(teamTabs.SelectedIndex)
        LoadGrid()
    End Sub

    ''' <summary>
    ''' w1 is the chosen opponent and w2 the current wrestler. Both side lists and the current grid
    ''' row are refreshed so that the new bout and bout counts show at once.
    ''' </summary>
    Private Sub AddNewMatch(ByRef w1 As Wrestler)
        Dim w2 As Wrestler = GetCurrentWrestler()
        Dim b As New Bout
        b.AddBout(w1, w2, Nothing)
        LoadOpposition()
        UpdateWrestler()
        IsDirty = True
    End Sub

    Private Sub PairingsTeamGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles PairingsTeamGrid.RowEnter
        ' Fires on every move to a new row, including the ones caused by setting CurrentCell, and
        ' keeps m_currRow and the side lists in step.
        m_currRow = PairingsTeamGrid.Rows(e.RowIndex)
        LoadOpposition()
    End Sub

    Private Sub MeetSetup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Geometry is stored only in the normal window state, so a maximized or minimized size
        ' isn't saved as the restore size.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.MatchupPos = Me.Location
            My.Settings.MatchupSize = Me.Size
            My.Settings.Save()
        End If

        DoSave(True)

        ' If isDirty is still True, clicking on yes to save
        ' will mark it false. Most likely condition not saving
        If (IsDirty) Then
            ' Still dirty means the save failed, so the form stays open.
            e.Cancel = True
        End If
    End Sub

    Private Sub PairingsMenuStrip_Opening(sender As Object, e As CancelEventArgs) Handles PairingsMenuStrip.Opening
        Dim currentWrestler As Wrestler = GetCurrentWrestler()
        ' With nobody current the menu stays shut rather than name an earlier wrestler.
        If currentWrestler Is Nothing Then
            e.Cancel = True
            Return
        End If
        NotAttendingToolStripMenuItem.Text = currentWrestler.FullName & " not attending"
        LeaveEarlyToolStripMenuItem.Checked = currentWrestler.LeaveEarly
        ArriveLateToolStripMenuItem.Checked = currentWrestler.ArriveLate
    End Sub


    Private Sub NotAttendingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotAttendingToolStripMenuItem.Click
        Dim currentWrestler As Wrestler = GetCurrentWrestler()
        Dim cr As Integer
        If Not currentWrestler Is Nothing Then
            currentWrestler.Attending = False
            IsDirty = True
            ' The index is taken before LoadGrid drops the wrestler. Reselecting the same index
            ' makes the next wrestler current; if the removed one was last, the first row that
            ' LoadGrid selected stays current.
            cr = m_currRow.Index
            LoadGrid()
            If cr < PairingsTeamGrid.Rows.Count Then
                PairingsTeamGrid.CurrentCell = PairingsTeamGrid.Rows(cr).Cells(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes only the current row's colors and bout count, rather than rebuilding and resorting
    ''' the whole grid. m_currRow must not be Nothing here.
    ''' </summary>
    Private Sub UpdateWrestler()
        Dim w = CType(m_currRow.Cells(7).Value, Wrestler)
        m_currRow.Cells(0).Style.BackColor = w.BackgroundColor
        m_currRow.Cells(1).Style.BackColor = w.BackgroundColor
        m_currRow.Cells(6).Value = w.NumberOfBouts()
        PairingsTeamGrid.InvalidateRow(m_currRow.Index)
        IsDirty = True
    End Sub

    Private Sub ArriveLateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArriveLateToolStripMenuItem.Click
        Dim currentWrestler As Wrestler = GetCurrentWrestler()
        If currentWrestler Is Nothing Then Return
        currentWrestler.ArriveLate = Not currentWrestler.ArriveLate
        UpdateWrestler()
    End Sub

    Private Sub LeaveEarlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LeaveEarlyToolStripMenuItem.Click
        Dim currentWrestler As Wrestler = GetCurrentWrestler()
        If currentWrestler Is Nothing Then Return
        currentWrestler.LeaveEarly = Not currentWrestler.LeaveEarly
        UpdateWrestler()
    End Sub


    Private Sub opposition_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles opposition.CellDoubleClick
        If e.RowIndex < 0 Then Return
        ' Column 7 of the opposition list holds the Wrestler object (see AddPossibleMatches).
        Dim w = CType(opposition.Item(7, e.RowIndex).Value, Wrestler)
        AddNewMatch(w)
    End Sub

    Private Sub matchesSoFar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles matchesSoFar.CellDoubleClick
        If e.RowIndex < 0 Then Return
        ' In matchesSoFar the bout number occupies column 7, so the opponent is in column 8. Only
        ' the bout between the current wrestler and this opponent is removed, if FindBout finds
        ' one.
        Dim w1 = CType(matchesSoFar.Item(8, e.RowIndex).Value, Wrestler)
        Dim w2 = GetCurrentWrestler()
        Dim b As Bout = w2.FindBout(w1)
        If b IsNot Nothing Then
            b.Remove()
        End If
        LoadOpposition()
        UpdateWrestler()
    End Sub

    Private Sub MatGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles MatGrid.MouseDown

        Dim hi As DataGridView.HitTestInfo = MatGrid.HitTest(e.X, e.Y)

        ' get cell, see if w1 or w2
        ' set up bout under cursor for drag
        ' put up drgTxt 

        If Not DataGridViewHitTestType.Cell = hi.Type Then Return
        If (Not e.Button = Windows.Forms.MouseButtons.Left) Then Return
        ' mouse down on row 0 is odd
        If (hi.RowIndex < 0) Then Return

        ' Integer division maps a grid column to its mat. For example, column 4 gives 4 \ 3 = 1,
        ' the second mat.
        Dim col As Integer = hi.ColumnIndex \ 3
        Dim row As Integer = hi.RowIndex

        m_dragBout = MeetMats(col).GetBout(row)

        If (m_dragBout Is Nothing) Then Return

        ' The visible drag label is also the flag that MouseMove and MouseUp test to know that a
        ' drag is in progress.
        drgTxt.Text = m_dragBout.BoutNumber.ToString & " " & m_dragBout.Wrestler1.FullName & " v. " & m_dragBout.Wrestler2.FullName
        drgTxt.Visible = True

    End Sub

    Private Sub MatGrid_MouseMove(sender As Object, e As MouseEventArgs) Handles MatGrid.MouseMove
        If drgTxt.Visible Then
            ' Mouse coordinates are relative to MatGrid, so the offsets of dispMode and of MatGrid
            ' are added to place the label by the cursor.
            drgTxt.SetBounds(e.X + dispMode.Left, e.Y + MatGrid.Top + dispMode.Top, _
                            drgTxt.Width, drgTxt.Height)
        End If
    End Sub

    ''' <summary>
    ''' The bout is first removed from the mat it is on, then inserted on the target mat at the drop
    ''' row's match number. Dropping onto the same mat therefore only moves it within that mat.
    ''' </summary>
    Private Sub ChangeMat(ByRef fromBout As Bout, ByRef toMat As WMat, ByRef matchnum As Integer)
        fromBout.OnMat.RemoveBout(fromBout)

        toMat.AddBout(fromBout, matchnum)
        IsDirty = True
    End Sub


    Private Sub MatGrid_MouseUp(sender As Object, e As MouseEventArgs) Handles MatGrid.MouseUp
        If drgTxt.Visible = False Then Return
        ' The label is hidden before the checks, so any release, including one outside a cell,
        ' ends the drag.
        drgTxt.Visible = False
        Dim hi As DataGridView.HitTestInfo = MatGrid.HitTest(e.X, e.Y)

        If Not DataGridViewHitTestType.Cell = hi.Type Then Return
        If (Not e.Button = Windows.Forms.MouseButtons.Left) Then Return
        If (hi.RowIndex < 0) Then Return

        Dim col As Integer = hi.ColumnIndex \ 3
        Dim row As Integer = hi.RowIndex

        ChangeMat(m_dragBout, MeetMats(col), row)

        ' A full reload redraws both affected mats and updates the double-booking colors.
        LoadMatGrid()
    End Sub

    Private Sub MatGrid_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MatGrid.ColumnHeaderMouseClick
        ' Any of a mat's three headers selects that mat. Since the IsDirty setter ignores False, a
        ' False result from OptimizeMatOrder keeps earlier unsaved changes marked.
        Dim col As Integer = e.ColumnIndex \ 3
        Dim m As WMat = MeetMats(col)
        IsDirty = m.OptimizeMatOrder()
        LoadMatGrid()
    End Sub

    Private Sub UseItalics_CheckedChanged(sender As Object, e As EventArgs) Handles UseItalicsCheckbox.CheckedChanged
        ' Only reload while the mat view is showing; in the pairings view the checkbox is hidden.
        If UseItalicsCheckbox.Visible Then
            LoadMatGrid()
        End If
    End Sub

    Private Sub RestartMeetSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestartMeetSetupToolStripMenuItem.Click
        ' get new mats

        Me.Close()
        ' Closing runs FormClosing, so the save prompt comes before the mats are emptied. Hiding
        ' rather than disposing here keeps Mono from failing on the menu that is still open.
        Me.Hide()

        ' Every bout is detached from its mats and collected, and each mat is emptied, before
        ' NewMeetForm sets up the meet again.
        Dim unplacedBouts = New List(Of Bout)

        For Each m In MeetMats
            For Each b As Bout In m.Bouts
                b.DefaultMat = Nothing
                b.OnMat = Nothing
                unplacedBouts.Add(b)
            Next
            m.Bouts.Clear()
        Next


        NewMeetForm.ShowDialog()

        ' Only bouts that still have both wrestlers are given a mat; others stay unplaced.
        For Each b As Bout In unplacedBouts
            If b.Wrestler1 IsNot Nothing And b.Wrestler2 IsNot Nothing Then
                b.AssignNewMat()
            End If
        Next

        ' A fresh form is needed because this one was closed above.
        Dim newMeetSetup As New MeetSetup
        ' Shown modally, so this handler returns only after the new setup window closes.
        newMeetSetup.ShowDialog()


    End Sub
End Class
