''' <summary>
''' Meet-wide state shared by the forms: teams, mats and file names.
''' </summary>
Friend Module Wrestling
    Public Const MAX_TEAMS As Short = 9
    Public Const MAX_MATS As Short = 9
    Public meetDate As Date

    Public teams As New List(Of Team)
    ''' <summary>
    ''' A VB upper bound of MAX_MATS gives 10 slots, 0 to 9. RecallMeetXML fills MeetMats from these
    ''' slots in file order.
    ''' </summary>
    Public AllMats(MAX_MATS) As WMat
    Public MeetMats As New List(Of WMat)

    Public MeetFullFileName As String

    Public minNumBouts As Integer
    ''' <summary>
    ''' RecallMeetXML accepts only this exact value.
    ''' </summary>
    Public Const PairingsVersionNumber As Integer = 3000  'one dec place - version number = value /1000

    Public Function GetNumTeams() As Integer
        Return teams.Count
    End Function

    Public Sub AutoCreateMatches(ByRef sameTeam As Boolean)
        Dim loopsAttempted As Integer

        ' Logic notes:
        '   We want to pick as many people from every team as we can.
        '   We don't let him wrestle more than the Max -- if all wrestlers
        '       can wrestle the maximum (or are deemed to not be able to wrestle for
        '       some reason) then we don't worry about it
        '   Loops:
        '    1.  Outermost loop is simply how many bouts per person we want (aka minNumBouts).  We
        '        generate every possible match for him and if we exceed achieving this goal then
        '        we end all processing. 
        '    2.  The second loop is by team.  It allows us as the outermost loop to walk down the
        '        matched teams then in the inner loop we match up against all the other teams.
        '    3.  The innermost loop walks every non matched wrestler against every wrestler
        '        on the other teams to try to make matches. 
        '    This process will result in the first team having better selection of wrestlers with
        '    less chance of measuring up and the last team will have the most matches with people
        '    likely about his skill and weight.  To mix it up a little we will randomize the order 
        '    that teams are processed.  This will greatly reduce the chance of falling between 
        '    the cracks and will give a more equitable distribution of best and worse matches in
        '    the meet. 
        For loopsAttempted = 1 To minNumBouts
            ' Each pass gives every wrestler one more chance at an opponent. Teams are shuffled
            ' per pass so no team always picks first.
            For teamLoop As Integer = 0 To GetNumTeams() - 1
                teams(teamLoop).randomizeTeam()
                For wrestlerLoop As Integer = 0 To teams(teamLoop).getCount - 1
                    For teamMatchLoop As Integer = 0 To GetNumTeams() - 1
                        ' Own-team pairings are left for the sameTeam pass.
                        If Not teamMatchLoop = teamLoop Then
                            teams(teamMatchLoop).findMatch( _
                            teams(teamLoop).GetMember(wrestlerLoop))
                        End If

                    Next
                Next
            Next
        Next

        ' This runs after the cross-team passes, so bouts between teams take bout slots first.
        If sameTeam Then
            For loopsAttempted = 1 To minNumBouts
                For teamLoop As Integer = 0 To GetNumTeams() - 1
                    For wrestlerLoop As Integer = 0 To teams(teamLoop).getCount - 1
                        teams(teamLoop).findMatch( _
                        teams(teamLoop).GetMember(wrestlerLoop))
                    Next
                Next
            Next
        End If

        ' Ok at this point we have more bouts than needed for every team. Not 
        '   everyone will be maxed out, but everyone will probably be at least minNumBouts-1
        '   We need to remove the matches that are least optimum -- basically leaving every person with about minNumBouts

        Dim theBout As Bout
        Dim moreBouts, fewerBouts As Int16
        Dim boutIndex As Integer

        ' First - remove bouts where both guys are past the permitted number of bouts
        For Each theMat As WMat In MeetMats
            boutIndex = 0
            While boutIndex < theMat.Count
                theBout = theMat.GetBout(boutIndex)
                If theBout.Wrestler1.NumberOfBouts > theBout.Wrestler2.NumberOfBouts Then
                    moreBouts = theBout.Wrestler1.NumberOfBouts
                    fewerBouts = theBout.Wrestler2.NumberOfBouts
                Else
                    moreBouts = theBout.Wrestler2.NumberOfBouts
                    fewerBouts = theBout.Wrestler1.NumberOfBouts
                End If
                ' Counts 3 and 2 are removed. Counts 3 and 1 are kept so the lighter-booked
                ' wrestler keeps a bout, and 2 and 2 are kept.
                If fewerBouts > 2 Or (moreBouts > 2 And fewerBouts > 1) Then
                    theBout.Remove()
                Else
                    boutIndex += 1
                End If
            End While
        Next

        ' randomize the bout order
        For Each theMat As WMat In MeetMats
            ' Shuffling first gives OptimizeMatOrder a fresh starting order each time.
            theMat.RandomizeMat()
        Next

        For Each theMat As WMat In MeetMats
            theMat.OptimizeMatOrder()
        Next
    End Sub

    Public Sub WriteMatches(ByRef filename As String)

        ' For secretary use

        Using swr As New IO.StreamWriter(filename, True)
            For Each theMat As WMat In MeetMats
                For Each theBout As Bout In theMat.Bouts
                    swr.WriteLine(theBout.BoutNumber.ToString() & "," & _
                     theBout.Wrestler1.MyTeam.TeamSymbol & "," & _
                     theBout.Wrestler1.FullName & "," & _
                     theBout.Wrestler2.MyTeam.TeamSymbol & "," & _
                     theBout.Wrestler2.FullName)
                Next
            Next
        End Using
    End Sub

    Public Sub SerializeMeetFile()
        ' Teams are written before mats, the same order RecallMeetXML reads them back.
        Dim meetElement As Xml.Linq.XElement = <Meet Version=<%= PairingsVersionNumber %>>
                                               </Meet>
        For Each theTeam As Team In teams
            theTeam.AddXML(meetElement)
        Next

        For Each theMat As WMat In MeetMats
            theMat.AddXML(meetElement)

        Next

        meetElement.Save(MeetFullFileName)
    End Sub

    Public Sub SaveAllMeetFiles(ByRef writeExcel As Boolean)
        ' Save the last match file
        ' Set up 
        '   default dir
        '   make sure the xsl for pairings is in that dir
        Dim baseName As String

        ' Saved before any file is written, so a failed write still updates LastMatchName.
        My.Settings.LastMatchName = MeetFullFileName
        My.Settings.Save()

        Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(MeetFullFileName)
        Dim di As System.IO.DirectoryInfo = fi.Directory()
        If Not di.Exists() Then
            di.Create()
        End If

        Try
            ' Copy failures are ignored so the meet files below still get written.
            System.IO.File.Copy(My.Settings.PairingsXslFileName, fi.Directory.FullName + "\pairings.xsl", True)
        Catch ex As Exception
            'If it fails and the target does not exist then ignore
            '   if it fails and the target is in place then it 
            '   would probably go along with beeing read only and we dont want to error out
        End Try

        ' Save the XML version of the meet
        SerializeMeetFile()

        ' Get name without .wrs 
        baseName = Replace(MeetFullFileName, ".wrs", "")

        ' Write excel version of the meet
        MeetXMLWriter.WriteMeetAsExcelXML(baseName + ".excel.xml")

        ' Write web version of the meet
        WebXMLWriter.WriteMeetAsXML(baseName + ".web.xml", Replace(fi.Name, ".wrs", ""))
    End Sub

    ''' <summary>
    ''' Returns True on failure and False on success. A failure partway through leaves teams partly
    ''' loaded.
    ''' </summary>
    Public Function RecallMeetXML(ByRef meetName As String) As Boolean
        Try
            Dim meetXML As Xml.Linq.XElement = Xml.Linq.XElement.Load(meetName)
            Dim newTeam As Team
            Dim matCount As Integer

            ' A non-numeric Version fails to convert and is reported by the Catch.
            If meetXML.Attribute("Version").Value <> PairingsVersionNumber Then
                Throw New Exception("Invalid version number")
            End If

            teams.Clear()
            For Each el In meetXML.Elements("Team")
                newTeam = New Team
                teams.Add(newTeam)
                newTeam.ReadFromXML(el)
            Next

            matCount = 0
            For Each el In meetXML.Elements("Mat")
                ' Indexing MeetMats from 0 assumes it was empty before this call. More than 10 Mat
                ' elements overrun AllMats.
                MeetMats.Add(AllMats(matCount))
                matCount += 1
            Next

            matCount = 0
            For Each el In meetXML.Elements("Mat")
                MeetMats(matCount).ReadFromXML(el)
                matCount += 1
            Next
            RecallMeetXML = False
        Catch ex As Exception
            MsgBox("Error: " + ex.Message, MsgBoxStyle.OkOnly, "Error Reading Meet File")
            RecallMeetXML = True
        End Try
    End Function

    Public Sub SetupOutputDir()
        If My.Settings.OutputDir = "" Or Not System.IO.Directory.Exists(My.Settings.OutputDir) Then
            My.Settings.OutputDir = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Pairings"
        End If

        If My.Settings.LastMatchName = "" Then
            My.Settings.LastMatchName = My.Settings.OutputDir + "\none"
        End If

        If "" = My.Settings.PairingsXslFileName Then
            Try
                ' CurrentDeployment throws when the app was not installed through ClickOnce; the
                ' startup folder is used instead.
                My.Settings.PairingsXslFileName = System.Deployment.Application.ApplicationDeployment.CurrentDeployment.DataDirectory + "\pairings.xsl"
            Catch ex As Exception
                My.Settings.PairingsXslFileName = System.Windows.Forms.Application.StartupPath + "\pairings.xsl"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Loops until the roster has members or the user cancels. On cancel, teams is left untouched.
    ''' </summary>
    Public Function GetHomeTeam(ByRef useCurrent As Boolean) As Boolean
        Dim homeTeam As New Team
        Dim homeTeamForm As TeamForm

        homeTeam.TeamFileName = My.Settings.HomeTeamFileName
        homeTeam.TeamName = My.Settings.HomeTeamName
        homeTeam.TeamSymbol = My.Settings.HomeTeamSymbol
        homeTeam.TeamColor = My.Settings.HomeTeamColor
        ' Mono saves a colour left at its default as an empty value, which reads back as Empty.
        If homeTeam.TeamColor.IsEmpty Then homeTeam.TeamColor = Color.FromName(My.Settings.Properties("HomeTeamColor").DefaultValue)

        While True

            If homeTeam.TeamFileName = "" Or Not useCurrent Then
                homeTeamForm = New TeamForm
                homeTeamForm.Setup("Information for Home Team", homeTeam)
                If homeTeamForm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    homeTeamForm.Dispose()
                    Return False
                End If
                homeTeamForm.Dispose()
                ' The settings are only assigned here, not saved.
                My.Settings.HomeTeamFileName = homeTeam.TeamFileName
                My.Settings.HomeTeamName = homeTeam.TeamName
                My.Settings.HomeTeamSymbol = homeTeam.TeamSymbol
                My.Settings.HomeTeamColor = homeTeam.TeamColor

            End If
            homeTeam.ImportRoster()
            If homeTeam.HasMembers Then
                Exit While
            Else
                ' After an empty roster the dialog is forced, and the caller's variable is changed
                ' too.
                useCurrent = False
            End If
        End While

        teams.Clear()
        teams.Add(homeTeam)
        Return True
    End Function

    ''' <summary>
    ''' Checks positions within BoutOverlap of boutNum on every mat. For example, bout 3 with
    ''' overlap 2 checks 1 to 5. A nonzero result means a wrestler is booked nearby.
    ''' </summary>
    Public Function BoutOverlaps(ByRef theBout As Bout, ByRef boutNum As Integer) As Integer
        Dim thisbout As Bout
        Dim i, j, maxbout As Integer

        i = boutNum - My.Settings.BoutOverlap
        maxbout = boutNum + My.Settings.BoutOverlap
        BoutOverlaps = 0

        If i < 0 Then
            i = 0
        End If

        For Each thisMat As WMat In MeetMats
            For j = i To maxbout
                'find next bout
                thisbout = thisMat.GetBout(j)
                If thisbout IsNot Nothing And thisbout IsNot theBout Then
                    BoutOverlaps = BoutOverlaps Or thisbout.IsEitherGuySame(theBout)
                End If
            Next j
        Next
    End Function

    ''' <summary>
    ''' Cancel or an empty roster adds nothing.
    ''' </summary>
    Public Sub GetNewVisitingTeam()
        Dim visitingTeam As New Team
        Dim visitingTeamForm As New TeamForm


        visitingTeam.TeamColor = Color.Red             'Set initial color
        visitingTeamForm.Setup("Specify Visiting Team", visitingTeam)
        If DialogResult.Cancel = visitingTeamForm.ShowDialog Then
            Return
        End If
        visitingTeam.ImportRoster()
        If visitingTeam.HasMembers Then
            teams.Add(visitingTeam)
        End If
    End Sub

    Public Sub SetDoubleBuffered(ByVal dgv As DataGridView, ByVal setting As Boolean)
        Dim dgvType As Type = dgv.GetType()
        ' DoubleBuffered is protected on DataGridView, so it is reached through reflection.
        Dim pi As System.Reflection.PropertyInfo = dgvType.GetProperty( _
                "DoubleBuffered", System.Reflection.BindingFlags.Instance Or _
                System.Reflection.BindingFlags.NonPublic)
        ' When the setting is off, the grid is left unchanged whatever setting is passed.
        If My.Settings.UseDoubleBuffering Then
            pi.SetValue(dgv, setting, Nothing)
        End If
    End Sub

End Module
