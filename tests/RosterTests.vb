''' <summary>
''' Covers reading and writing roster files through Team.ImportRoster and WriteRoster, and the error
''' text AddNewMember gives for a bad row. It also checks that a wrestler leaving a roster takes his
''' bouts with him, whether by RemoveMember or by a fresh import. The last test checks that the
''' roster grid's context menu stays shut on an empty team.
''' </summary>
Public Class RosterTests
    <Fact>
    Public Sub ImportRosterMakesAWrestlerOfEachGoodRow()
        Dim file As String = IO.Path.GetTempFileName()
        ' The apostrophe line yields no wrestler, since only two are expected. Fields are
        ' separated by a comma and a space, and birthdays use the current culture's short date.
        IO.File.WriteAllText(file, "' First, Last, Weight, Birthday, Experience, Skill" & vbLf &
                                   "Ann, Lee, 70.5, " & Today.AddYears(-10).ToShortDateString() & ", 2, 3" & vbLf &
                                   "Bob, Ray, 82, " & Today.AddYears(-12).ToShortDateString() & ", 0, 1" & vbLf)
        Dim t As New Team With {.TeamFileName = file}
        t.ImportRoster()

        Assert.Equal(2, t.getCount())
        Dim ann As Wrestler = t.GetMember(0)
        Assert.Equal("Ann Lee", ann.FullName)
        ' The fraction in 70.5 survives the import.
        Assert.Equal(70.5, ann.Weight)
        Assert.Equal(10.0, ann.Age)
        Assert.Equal(2, ann.Experience)
        Assert.Equal(3, ann.Skill)
        Assert.Same(t, ann.MyTeam)
        Assert.Equal("Bob Ray", t.GetMember(1).FullName)
    End Sub

    <Fact>
    Public Sub WriteRosterIsReadBackTheSame()
        Dim t = NewTeam("HOM", "Ann,Lee,70.5,10,2,3", "Bob,Ray,82,12,0,1")
        t.TeamFileName = IO.Path.GetTempFileName()
        t.WriteRoster()

        Dim back As New Team With {.TeamFileName = t.TeamFileName}
        back.ImportRoster()
        Assert.Equal(2, back.getCount())
        For i As Integer = 0 To 1
            Dim w = t.GetMember(i), r = back.GetMember(i)
            Assert.Equal(w.FullName, r.FullName)
            Assert.Equal(w.Weight, r.Weight)
            ' Birthdays must compare exactly, so a write followed by a read loses no part of the
            ' date.
            Assert.Equal(w.Birthday, r.Birthday)
            Assert.Equal(w.Experience, r.Experience)
            Assert.Equal(w.Skill, r.Skill)
        Next
    End Sub

    <Fact>
    Public Sub AddNewMemberNamesTheRowAndItsFault()
        Dim t As New Team
        Dim shortRow = Assert.Throws(Of Exception)(Sub() t.AddNewMember({"Ann", "Lee", "70"}))
        ' The message quotes the row with ", " after each value, then a line break and the fault,
        ' e.g. 'Ann, Lee, 70, '.
        Assert.Equal("'Ann, Lee, 70, '" & vbCrLf & "Not enough values supplied", shortRow.Message)

        Dim badValue = Assert.Throws(Of Exception)(Sub() t.AddNewMember({"Ann", "Lee", "x", "1/1/2016", "2", "3"}))
        Assert.StartsWith("'Ann, Lee, x, 1/1/2016, 2, 3, '" & vbCrLf, badValue.Message)
        ' The fault names the unreadable value in double quotes.
        Assert.Contains("""x""", badValue.Message)
        ' Neither failed row leaves a partly built wrestler on the team.
        Assert.Equal(0, t.getCount())
    End Sub

    <Fact>
    Public Sub AWrestlerLeavingTheRosterTakesHisBoutsOffTheMatsAndHisOpponents()
        Dim home = NewTeam("HOM", "Ann,Lee,70,10,2,3", "Cy,Poe,72,10,2,3")
        Dim away = NewTeam("AWY", "Bob,Ray,71,10,2,3")
        StartMeet(2, home, away)
        Dim ann = home.GetMember(0), cy = home.GetMember(1), bob = away.GetMember(0)
        Dim first As New Bout, second As New Bout
        first.AddBout(ann, bob, Nothing)
        second.AddBout(cy, bob, Nothing)

        ' Removing Ann takes her bout off the mat and off Bob's list, while Cy's bout with Bob
        ' remains.
        home.RemoveMember(ann)
        Assert.Equal(0, ann.NumberOfBouts())
        Assert.Equal({second}, bob.Bouts)
        Assert.Equal({second}, MeetMats.SelectMany(Function(m) m.Bouts))

        away.TeamFileName = IO.Path.GetTempFileName()
        ' GetTempFileName leaves an empty file, so the import replaces the away roster with
        ' nobody, and Cy's bout with Bob goes too.
        away.ImportRoster()
        Assert.Equal(0, cy.NumberOfBouts())
        Assert.Empty(MeetMats.SelectMany(Function(m) m.Bouts))
    End Sub

    <Fact>
    Public Sub TheRosterMenuStaysShutWithNoWrestlerCurrent()
        Using f As New EditRosterForm()
            f.SetupRoster(NewTeam("HOM"))
            f.Show()
            ' With an empty roster there is no current row, so the menu is expected not to open.
            f.RosterMenuStrip.Show(f.TeamRosterGrid, New Point(5, 5))
            Assert.False(f.RosterMenuStrip.Visible)
        End Using
    End Sub
End Class
