Option Strict On
Option Explicit On

Friend Class NewMeetForm

	Private m_numOfMats As Integer
	
	Private Sub cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cancel.Click

		'clear out this file name, so no other code thinks meet show e a valid meet
		'If no meet is loaded at start up (only time this form is shown) the program exits and does not continue
		teams.Item(1).TeamFileName = ""
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
		
	End Sub

	Private Sub updateMeetName()
		Dim indx As Integer
		'Build meet folder and meet name by default
		MeetNameField.Text = ""
		For indx = 0 To GetNumTeams() - 1
			MeetNameField.Text = MeetNameField.Text & teams.Item(indx).TeamSymbol
			If indx < GetNumTeams() - 1 Then
				MeetNameField.Text = MeetNameField.Text & "-v-"
			End If
		Next indx
		' Produces " dd-MMM-yyyy\SYM1-v-SYM2" with a leading space from the format string; the
		' backslash makes the date part a folder level in the path built in ok_Click.
		MeetNameField.Text = MeetDate.Value.ToString(" dd-MMM-yyyy") & "\" & MeetNameField.Text

	End Sub

	Private Sub setupTeamGrid()
        Dim currentRowIndx As Integer
        Dim indx As Short
        With Me.AttendingGrid
            'Get list of teams add them to datagrid
            If .CurrentRow Is Nothing Then
                'If no other teams present, then current row will be nothing
                currentRowIndx = 0
            Else
                currentRowIndx = .CurrentRow.Index
            End If
            'Clear the old data
            .Rows.Clear()
            For indx = 0 To CShort(GetNumTeams() - 1)
                Dim newRow() As Object = {Pairings.teams.Item(indx).TeamSymbol, Pairings.teams.Item(indx).TeamName}
                .Rows.Add(newRow)
                ' Rows were cleared above, so row indx matches team indx.
                .Rows(indx).DefaultCellStyle.ForeColor = teams.Item(indx).TeamColor
            Next indx
            'If the current row index is in the list, set it as new current row
            If currentRowIndx >= 0 And currentRowIndx <= GetNumTeams() - 1 Then
                .CurrentCell = .Item(0, currentRowIndx)
            End If
        End With

        'Rebuild default meet and file name
		updateMeetName()
		
		'Only let remove team button to work if more than 2 teams present
        RemoveTeamButton.Enabled = (GetNumTeams() > 2)

	End Sub

	Private Sub NewMeetForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		setupTeamGrid()
        ' Changing the date raises ValueChanged, which rebuilds the meet name with this date.
        MeetDate.Value = Today                     'Default to today

		'Build list of number of mats
		For indx As Integer = 1 To 10
			numMats.Items.Add(CStr(indx))
		Next indx
		
		'Default output path to whatever the previous path was
        MeetFolderName.Text = My.Settings.OutputDir

		'Default number of Mats to previous  value
		m_numOfMats = My.Settings.MeetParams_NumMats
		numMats.Text = m_numOfMats.ToString
		
		'Set up meet parameters.  Subsequent meets start with values from the previous meet
		minNumBouts = My.Settings.MeetParams_MinBouts
		' Str puts a leading space before positive numbers; CShort still parses it, and the
		' TextChanged handler rewrites it without the space.
		minMatches.Text = Str(minNumBouts)
		AutoPair.Checked = My.Settings.MeetParams_AutoPair
		sameTeamMatch.Checked = My.Settings.MeetParams_SameTeam
		
        RemoveTeamButton.Enabled = (GetNumTeams() > 2)

	End Sub

	Private Sub minMatches_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles minMatches.TextChanged
        Dim newNum As Short
		'Set minimum bouts for each wrestler
		' Handle error if invalid entry - leave value unchanged
		On Error GoTo errorHandler
		newNum = CShort(minMatches.Text)

		' Only 1 to 3 matches per wrestler are accepted.
		If newNum > 0 And newNum < 4 Then
			minNumBouts = newNum
		End If
' Reached on both the error and the normal path, so the box always ends up showing the value
' actually kept; text like "abc" or "5" reverts to the previous count.
errorHandler: 
		minMatches.Text = CStr(minNumBouts)
		On Error GoTo 0
		
	End Sub

	Private Sub numMats_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles numMats.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim newNum As Integer
		
		'set number of mats
		'Handle error if invalid entry - leave unchanged
		Try
			newNum = CInt(numMats.Text)

            If newNum > 0 And newNum <= 10 Then
                m_numOfMats = newNum
            End If
		Catch ex As Exception
			Cancel = True
		End Try
		' Cancelling keeps focus in the combo only when the text is not an integer; an integer
		' outside 1 to 10 is let through, but the mat count stays unchanged.
		eventArgs.Cancel = Cancel
	End Sub

    Private Sub ok_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ok.Click

        'These constants match user entered here.  Saved and used by default for next meet
        My.Settings.MeetParams_MinBouts = minNumBouts
        My.Settings.MeetParams_NumMats = m_numOfMats
        My.Settings.MeetParams_SameTeam = sameTeamMatch.Checked
        My.Settings.MeetParams_AutoPair = AutoPair.Checked

        ' Save this folder as new default
        My.Settings.OutputDir = MeetFolderName.Text
        ' The meet name can contain a backslash, so the file may sit in a date subfolder under the
        ' output folder.
        MeetFullFileName = My.Settings.OutputDir & "\" & MeetNameField.Text & ".wrs"

        'Remember these setting for next time
        My.Settings.Save()

        'Build list of mats needed for this meet
        MeetMats.Clear()
        ' Takes the first m_numOfMats entries of AllMats, indexes 0 to m_numOfMats - 1.
        For indx As Integer = 0 To m_numOfMats - 1
            MeetMats.Add(AllMats(indx))
        Next

        'Auto Create wrestler matches 
        If My.Settings.MeetParams_AutoPair Then
            AutoCreateMatches(My.Settings.MeetParams_SameTeam)
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        Me.Dispose()

    End Sub

	Private Sub FolderBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderBrowse.Click
		Dim browseResult As DialogResult
		Dim fb As New FolderBrowserDialog
		Dim folderName As String

		fb.Description = "Select the folder to save meet files"
        fb.SelectedPath = My.Settings.OutputDir

		browseResult = fb.ShowDialog

		If browseResult = Windows.Forms.DialogResult.OK Then
			folderName = fb.SelectedPath
			
			'Save the path to the settings file, and display in parameter box
            My.Settings.OutputDir = folderName
			MeetFolderName.Text = folderName
		End If
	End Sub

	Private Sub MeetDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeetDate.ValueChanged
		updateMeetName()
	End Sub

	Private Sub EditTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTeamButton.Click
        Dim rosterForm As New EditRosterForm
        rosterForm.SetupRoster(teams(AttendingGrid.CurrentRow.Index))
		rosterForm.ShowDialog()
		rosterForm.Dispose()
		setupTeamGrid()
	End Sub

	Private Sub RemoveTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveTeamButton.Click
		Dim theTeam As Team
		Dim member As Wrestler
		'remove all matches for each member of the team
		If MsgBox("Do you really want to remove team '" & teams.Item(AttendingGrid.CurrentRow.Index).TeamName & "' from the meet?", MsgBoxStyle.YesNo, "Remove team?") = MsgBoxResult.Yes Then

			theTeam = teams.Item(AttendingGrid.CurrentRow.Index)
			For Each member In theTeam.Members
				member.RemoveAllMatches()
			Next member

			'remove the team from the list of visiting teams
            teams.Remove(teams.Item(AttendingGrid.CurrentRow.Index))

			'and rebuild the list
			setupTeamGrid()

		End If


	End Sub

	Private Sub AddTeamButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTeamButton.Click

		' Set up and show the New Team screen
		Dim tf As New TeamForm
		Dim theTeam As New Team
		Dim haveTeam As Boolean

		theTeam.TeamColor = Color.Blue
		tf.Setup("Add New Visiting Team", theTeam)
		' Any result other than Cancel counts as a team added.
		haveTeam = (Windows.Forms.DialogResult.Cancel <> tf.ShowDialog)
		tf.Dispose()

		'If Add was successful, update the team list on grid
		If Not haveTeam Then
			Exit Sub
		End If

		'If roster file import was cancelled, don't add the team
		theTeam.ImportRoster()
		' If the roster import is cancelled or yields nobody, the team is dropped and never added
		' to teams.
		If Not theTeam.HasMembers Then
			Exit Sub
		End If


		'Okay - got a valid team, so add it to the list
        teams.Add(theTeam)
		setupTeamGrid()
	End Sub

	Private Sub AttendingGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AttendingGrid.CellEnter
        ' Grid rows are built in the same order as teams, so the row index is also the team index.
        EditTeamButton.Text = "Edit " & teams.Item(e.RowIndex).TeamSymbol & " Roster"
        RemoveTeamButton.Text = "Remove " & teams.Item(e.RowIndex).TeamSymbol
	End Sub
End Class
