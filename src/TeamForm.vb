' Edits one team's roster file path, name, symbol and colour in a dialog. Setup copies the team's
' values into the controls, and ok_Click writes them back to that same Team object only when the
' roster path names an existing file, then closes with OK. Cancel closes without touching the
' team. The Validating handlers hold focus in an empty name or symbol box.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Windows.Forms

Friend Class TeamForm
    Inherits System.Windows.Forms.Form

    Const InFiles As String = "InFiles"
    Public m_team As Team
	
    Private Sub cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        Return
    End Sub
	
	Private Sub findFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles findFile.Click
		Dim tf As OpenFileDialog =New OpenFileDialog
		
		' Preset to the stored file; a cancelled dialog leaves the box as it is.
		tf.FileName = m_team.TeamFileName
		' The filter string is read as description|pattern pairs, giving three choices: csv, txt
		' and all files.
		tf.Filter = "*.csv|*.csv|*.txt|*.txt|*.*|*.*"
		
		' Any exception from showing the dialog is ignored, so the box keeps its text.
		Try 
			If tf.ShowDialog = DialogResult.OK Then
				RosterFile.Text = tf.FileName
			End If
		catch ex AS Exception
		End Try
		tf.Dispose()
		
	End Sub
	
	''' <summary>
	''' Must be called before the dialog is shown, since the click handlers read m_team. The
	''' RosterFile box holds the roster file path and LongName holds the name.
	''' </summary>
	Public Sub Setup(byRef title As String , byRef team As Pairings.Team)
		Text = title
		m_team = team
		TeamColor.BackColor = m_team.TeamColor
		RosterFile.Text = m_team.TeamFileName
		LongName.Text = m_team.TeamName
		symbol.Text = m_team.TeamSymbol
		ok.Enabled = True
		
	End Sub

    Private Sub LongName_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles LongName.Validating
        ' The handler starts from the incoming flag, so it can set a cancel but never clear one
        ' made earlier.
        Dim Cancel As Boolean = eventArgs.Cancel
        If LongName.Text = "" Then
            MessageBox.Show("Please enter team name")
            Cancel = True
        End If
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub ok_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ok.Click
        ' The path is checked before anything is copied, so a bad path leaves the team unchanged
        ' and the dialog open.
        If Not File.Exists(RosterFile.Text) Then
            MsgBox("Team file " & RosterFile.Text & " is not valid")
        Else
            m_team.TeamFileName = RosterFile.Text
            m_team.TeamName = LongName.Text
            m_team.TeamSymbol = symbol.Text
            m_team.TeamColor = TeamColor.BackColor

            DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()
            Return
        End If
    End Sub

    Private Sub symbol_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles symbol.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If symbol.Text = "" Then
            MsgBox("Please enter team symbol", MsgBoxStyle.OkOnly, "")
            Cancel = True
        End If
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub TeamColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TeamColor.Click
        Dim tc As ColorDialog = New ColorDialog

        tc.Color = TeamColor.BackColor
        ' On cancel the dialog's Color still holds the preset BackColor, so the assignment below
        ' keeps the old colour.
        tc.ShowDialog()

        TeamColor.BackColor = tc.Color
    End Sub
End Class
