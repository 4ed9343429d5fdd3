<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets up a meet as the program joins one: the mats built by MainForm's Load, the teams in
''' Wrestling.teams and MeetMats taken from AllMats as NewMeetForm.ok_Click does.
''' </summary>
Friend Module TestMeet
    Public Function NewTeam(symbol As String, ParamArray rows As String()) As Team
        Dim t As New Team With {.TeamFileName = symbol & ".csv", .TeamName = symbol & " Club", .TeamSymbol = symbol, .TeamColor = Color.Blue}
        For Each row In rows
            Dim parts = row.Split(","c)
            ' The fourth field is an age in years, turned into a birthday.
            parts(3) = Today.AddYears(-CInt(parts(3))).ToShortDateString()
            t.AddNewMember(parts)
        Next
        Return t
    End Function

    Public Sub StartMeet(numMats As Integer, ParamArray meetTeams As Team())
        Using f As New MainForm()
            f.Show()
        End Using
        Pairings.My.Settings.MaxBoutsPerMeet = 5
        Pairings.My.Settings.AgeDiff = 1
        Pairings.My.Settings.BoutOverlap = 4
        Pairings.My.Settings.HomeTeamMatRule = False
        teams.Clear()
        teams.AddRange(meetTeams)
        MeetMats.Clear()
        For i As Integer = 0 To numMats - 1
            AllMats(i).Bouts.Clear()
            MeetMats.Add(AllMats(i))
        Next
    End Sub

    Public Function TempMeetFile() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Return IO.Path.Combine(folder, "meet.wrs")
    End Function

    ''' <summary>
    ''' Runs the action, closing the modal dialog it opens as a user's Cancel or Escape would, and
    ''' returns that dialog's title (Nothing when none opened).
    ''' </summary>
    Public Function CloseDialogOpenedBy(action As Action) As String
        Dim title As String = Nothing
        Using t As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim d = Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().FirstOrDefault(Function(x) x.Modal)
                                   If d IsNot Nothing And title Is Nothing Then
                                       title = d.Text
                                       d.Close()
                                   End If
                               End Sub
            t.Start()
            action()
        End Using
        Return title
    End Function
End Module
