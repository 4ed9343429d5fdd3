' Shows and edits the program's persisted settings. On load, the controls are filled from
' My.Settings and the mat grid is bound to AllMats. Color edits in the grid change the mat objects
' in AllMats directly. Done_Click then writes AllMats and every other control back into
' My.Settings and saves them. The folder and XSL pickers only update the in-memory setting or the
' text box until Done runs.
Option Strict On
Option Explicit On

Imports System.Math
Imports System.IO

Friend Class SetupForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Maps a weight on a 0 to 15 scale onto the scrollbar range 0 to 32767. For example, 7.5 gives
	''' 16383.5, which CInt rounds to 16384.
	''' </summary>
	Private Function SetScroll(ByRef inVal As Double) As Integer
        SetScroll = CInt(inVal / 15.0# * 32767)
	End Function

	''' <summary>
	''' Reverses SetScroll, but the round trip is not exact: 16384 comes back as about 7.5002 rather
	''' than 7.5.
	''' </summary>
	Private Function GetScroll(ByRef inVal As Integer) As Double
        GetScroll = inVal / 32767.0# * 15.0
	End Function

	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        ' Any failure, such as text that won't convert to Short, jumps to the handler. The
        ' remaining settings and Save are skipped, and the form stays open with the fault shown.
        On Error GoTo UI_ErrorHandler
        ' Fresh collections replace the stored lists, so each list ends up with exactly one entry
        ' per mat, in AllMats index order.
        My.Settings.mat_color = New Collections.Specialized.StringCollection
        My.Settings.mat_maxExp = New Collections.Specialized.StringCollection
        My.Settings.mat_minExp = New Collections.Specialized.StringCollection
        My.Settings.mat_maxAge = New Collections.Specialized.StringCollection
        My.Settings.mat_minAge = New Collections.Specialized.StringCollection
        ' The upper bound is inclusive, so each list gets MAX_MATS + 1 entries.
        For idx As Integer = 0 To MAX_MATS
            ' The color is stored as its signed ARGB integer written as text.
            My.Settings.mat_color.Add(AllMats(idx).Color.ToArgb().ToString())
            My.Settings.mat_maxExp.Add(AllMats(idx).MaxExperience.ToString())
            My.Settings.mat_minExp.Add(AllMats(idx).MinExperience.ToString())
            My.Settings.mat_maxAge.Add(AllMats(idx).MaxAge.ToString())
            My.Settings.mat_minAge.Add(AllMats(idx).MinAge.ToString())
        Next
        My.Settings.MaxBoutsPerMeet = CShort(MaxMatchesPerMeet.Text)
        My.Settings.AgeDiff = CShort(AgeDiff.Text)
        My.Settings.BoutOverlap = CShort(OverlapWindow.Text)
        My.Settings.AgeVal = GetScroll(AgeScroll.Value)
        My.Settings.WeightVal = GetScroll(WeightScroll.Value)
        My.Settings.ExpVal = GetScroll(ExprScroll.Value)
        My.Settings.SkillVal = GetScroll(SkillScroll.Value)
        My.Settings.HomeTeamMatRule = HomeTeamRule.Checked
        My.Settings.UseDoubleBuffering = DoubleBufferCheckbox.Checked
        My.Settings.PairingsXslFileName = XslFileNameBox.Text

        My.Settings.Save()

' Also reached on success, when there is no error and the form closes.
UI_ErrorHandler:
        ' When the code simply falls through after Save, Err.Number is 0, so the form closes.
        If Err.Number <> 0 Then
            MsgBox("Error: " & Err.Description, MsgBoxStyle.OkOnly, "Error Saving Settings")
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub SetupForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The grid edits the same objects that Done_Click later serializes, so grid changes count
        ' only if Done succeeds.
        MatSetupGrid.DataSource = AllMats
        ' Runs before OutputDir is read, so the box shows whatever value that call leaves in the
        ' setting.
        SetupOutputDir()
        OutputDir.Text = My.Settings.OutputDir
        MaxMatchesPerMeet.Text = My.Settings.MaxBoutsPerMeet.ToString()
        AgeDiff.Text = CStr(My.Settings.AgeDiff)
        OverlapWindow.Text = CStr(My.Settings.BoutOverlap)
        AgeScroll.Value = SetScroll(My.Settings.AgeVal)
        WeightScroll.Value = SetScroll(My.Settings.WeightVal)
        ExprScroll.Value = SetScroll(My.Settings.ExpVal)
        SkillScroll.Value = SetScroll(My.Settings.SkillVal)
        HomeTeamRule.Checked = My.Settings.HomeTeamMatRule
        DoubleBufferCheckbox.Checked = My.Settings.UseDoubleBuffering
        XslFileNameBox.Text = My.Settings.PairingsXslFileName

    End Sub

    Private Sub SetHomeTeam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetHomeTeam.Click
        GetHomeTeam(False)
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim fd As New FolderBrowserDialog
        fd.Description = "Select the folder to save meet files"
        ' The dialog opens at the current folder. If it is cancelled, neither the setting nor the
        ' box changes.
        fd.SelectedPath = My.Settings.OutputDir
        Dim ret As DialogResult
        ret = fd.ShowDialog()
        If ret = System.Windows.Forms.DialogResult.OK Then
            ' This changes the setting at once, even if the form is later left without pressing
            ' Done.
            My.Settings.OutputDir = fd.SelectedPath
            OutputDir.Text = fd.SelectedPath
        End If

    End Sub

    Private Sub MatSetupGrid_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles MatSetupGrid.CellFormatting
        ' Column 1 is the color column, and each row's cell is painted with its mat's color.
        If e.ColumnIndex = 1 Then
            e.CellStyle.BackColor = AllMats(e.RowIndex).Color
        End If
    End Sub

    Private Sub MatSetupGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MatSetupGrid.CellEnter
        ' Entering a color cell opens the color dialog, preset to the mat's current color. On
        ' cancel, the dialog keeps that preset, so the mat's color is left unchanged.
        If e.ColumnIndex = 1 Then
            cdlgColor.Color = AllMats(e.RowIndex).Color
            MatSetupGrid.ClearSelection()
            cdlgColor.ShowDialog()
            AllMats(e.RowIndex).Color = cdlgColor.Color
        End If
    End Sub

    Private Sub XslBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XslBrowse.Click
        Dim fd As New OpenFileDialog
        Dim ret As DialogResult

        fd.FileName = XslFileNameBox.Text
        fd.Title = "Choose meet .xls file"
        fd.Filter = "*.xsl|*.xsl|*.*|*.*"
        ' Any exception from the dialog is swallowed and the current file name stays in the box.
        Try
            ret = fd.ShowDialog()
            If ret = System.Windows.Forms.DialogResult.OK Then
                XslFileNameBox.Text = fd.FileName

            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
