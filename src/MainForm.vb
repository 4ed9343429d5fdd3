' Main start window that loads per-mat colors, experience ranges and age ranges into the shared
' AllMats array, plus the home team's name and logo. Each mat value comes from saved settings when
' present, otherwise from built-in defaults. From here the user starts a new meet or opens a saved
' .wrs meet file. Both paths hide this form, show MeetSetup modally, then close this form. The
' forms share state through the teams collection, AllMats, MeetFullFileName and minNumBouts.
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Class MainForm
    Public Sub About_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles About.Click
        Dim f As New frmAbout
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Empties the shared teams collection, then closes and disposes this form; the Exit menu item
    ''' reuses this path.
    ''' </summary>
    Private Sub cancel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Cancel.Click
        teams.Clear()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub MainForm_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Dim defaultColor(MAX_MATS) As Color

        minNumBouts = 1
        defaultColor(0) = Color.DarkSeaGreen
        defaultColor(1) = Color.Tomato
        defaultColor(2) = Color.LightSkyBlue
        defaultColor(3) = Color.Goldenrod
        defaultColor(4) = Color.MediumAquamarine
        defaultColor(5) = Color.DarkOrange
        defaultColor(6) = Color.MediumOrchid
        defaultColor(7) = Color.ForestGreen
        defaultColor(8) = Color.LightSalmon
        defaultColor(9) = Color.MediumSpringGreen

        ' Reload rereads stored settings before the mat loop and the logo code read them.
        My.Settings.Reload()
        SetupOutputDir()

        Dim defaultMinExp(MAX_MATS) As Double
        Dim defaultMaxExp(MAX_MATS) As Double

        Dim defaultMinAge(MAX_MATS) As Double
        ' Default mat limits, read by index. Mat 2 takes experience 1 to 2 and ages 8.5 to 10.5;
        ' mats 5 to 10 take experience 0 to 10 and ages 0 to 100.
        defaultMinExp = {0, 1, 2, 4, 0, 0, 0, 0, 0, 0}
        defaultMaxExp = {0, 2, 4, 10, 10, 10, 10, 10, 10, 10}
        defaultMinAge = {0, 8.5, 10.5, 12.5, 0, 0, 0, 0, 0, 0}

        Dim defaultMaxAge(MAX_MATS) As Double

        defaultMaxAge = {8.5, 10.5, 12.5, 100, 100, 100, 100, 100, 100, 100}
        Dim i As Short

        For i = 0 To MAX_MATS
            ' Mat numbers start at 1 while array indexes start at 0, so AllMats(0) is mat 1.
            AllMats(i) = New WMat(i + 1)
            ' If a saved array exists, it overrides the default for that property, and it is read
            ' at index i, so it needs an entry for every mat. Colors are stored as ARGB integers.
            ' With no saved settings, mat 1 gets DarkSeaGreen, experience 0 to 0 and ages 0 to
            ' 8.5.
            If Not My.Settings.mat_color Is Nothing Then _
                AllMats(i).Color = Color.FromArgb(CInt(My.Settings.mat_color(i))) _
                    Else AllMats(i).Color = defaultColor(i)
            If Not My.Settings.mat_maxExp Is Nothing Then _
                AllMats(i).MaxExperience = CDbl(My.Settings.mat_maxExp(i)) _
                    Else AllMats(i).MaxExperience = defaultMaxExp(i)
            If Not My.Settings.mat_minExp Is Nothing Then _
                AllMats(i).MinExperience = CDbl(My.Settings.mat_minExp(i)) _
                    Else AllMats(i).MinExperience = defaultMinExp(i)

            If Not My.Settings.mat_maxAge Is Nothing Then _
                AllMats(i).MaxAge = CDbl(My.Settings.mat_maxAge(i)) _
                    Else AllMats(i).MaxAge = defaultMaxAge(i)
            If Not My.Settings.mat_minAge Is Nothing Then _
                AllMats(i).MinAge = CDbl(My.Settings.mat_minAge(i)) _
                    Else AllMats(i).MinAge = defaultMinAge(i)
        Next
        OrgName.Text = My.Settings.HomeTeamName

        ' A failed logo load, such as a missing or empty path, is swallowed and leaves the current
        ' image in place.
        Try
            Dim savedLogo As Image
            savedLogo = Image.FromFile(My.Settings.TeamLogo)
            If Not savedLogo Is Nothing Then Logo.Image = savedLogo

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Logo_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Logo.Click
        logoDialogOpen.Title = "Change Team Logo"
        logoDialogOpen.FileName = ""

        Try
            logoDialogOpen.ShowDialog()
            ' Cancelling leaves FileName empty, so Image.FromFile throws and the Catch skips
            ' saving TeamLogo.
            If Err.Number = 0 Then
                Logo.Image = Image.FromFile(logoDialogOpen.FileName)
                My.Settings.TeamLogo = logoDialogOpen.FileName
            End If


        Catch ex As Exception
        End Try
    End Sub

    Private Sub NewMeet_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles NewMeetButton.Click
        ' The home team is requested only while no teams are held; a False result from
        ' GetHomeTeam(True) abandons the new meet.
        If teams.Count = 0 Then
            If Not GetHomeTeam(True) Then Exit Sub
        End If

        Dim t As New Team
        Dim f As New TeamForm
        Dim outcome As System.Windows.Forms.DialogResult
        '*** Collect the name of the visiting team

        t.TeamColor = System.Drawing.Color.Red
        f.Setup("Specify Visiting Team", t)
        f.ShowDialog()

        ' An empty file name means the team form was cancelled. A roster with no members also
        ' stops here, before the team is added.
        If t.TeamFileName = "" Then Exit Sub 'Abort if cancel
        t.ImportRoster()
        If Not t.HasMembers Then Exit Sub
        teams.Add(t)
        Me.Hide()

        ' Any result other than Cancel continues to MeetSetup; this form closes in both cases.
        outcome = My.Forms.NewMeetForm.ShowDialog()

        If outcome <> System.Windows.Forms.DialogResult.Cancel Then
            Dim setupForm As New MeetSetup
            setupForm.ShowDialog()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the dialog in the folder and name of def, limited to .wrs files, and returns whatever
    ''' FileName holds after the dialog closes.
    ''' </summary>
    Function OpenMeetName(ByRef def As String) As String
        OpenMeetFile.Title = "Open meet file"
        Dim f As System.IO.FileInfo
        f = My.Computer.FileSystem.GetFileInfo(def)
        OpenMeetFile.InitialDirectory = f.DirectoryName
        OpenMeetFile.FileName = f.Name
        OpenMeetFile.Filter = "*.wrs|*.wrs"
        OpenMeetFile.AutoUpgradeEnabled = True
        OpenMeetFile.CheckFileExists = True
        OpenMeetFile.DefaultExt = "wrs"
        OpenMeetFile.ShowDialog()

        Return OpenMeetFile.FileName
    End Function

    Private Sub openMeet_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles openMeet.Click
        MeetFullFileName = OpenMeetName(My.Settings.LastMatchName)

        'Return if no file is specified
        If IO.File.Exists(MeetFullFileName) = False Then Exit Sub

        ' A True result from RecallMeetXML stops here, leaving this form open and skipping
        ' MeetSetup.
        If RecallMeetXML(MeetFullFileName) Then
            Exit Sub
        End If
        Dim setupForm As New MeetSetup
        Me.Hide()
        setupForm.ShowDialog()
        Me.Close()
    End Sub

    Private Sub Setup_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Setup.Click
        Dim f As New SetupForm()
        f.ShowDialog()
    End Sub

    Private Sub Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        cancel_Click(Cancel, New System.EventArgs())
    End Sub
End Class
