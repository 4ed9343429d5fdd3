Public Class MeetSetupTests
    <Fact>
    Public Sub EachTeamTabShowsTheMatchesOfItsHighlightedWrestler()
        ' In both teams the first member also sorts first.
        Dim home = NewTeam("HOM", "Hank,Adams,60,10,2,3", "Ivan,Baker,62,10,1,2")
        Dim away = NewTeam("AW2", "Bart,Able,61,10,2,3", "Carl,Zane,64,10,1,2")
        StartMeet(2, home, away)
        Using f As New MeetSetup()
            f.Show()
            Assert.Equal("Current matches for Hank Adams :", f.currentMatches.Text)
            f.teamTabs.SelectedIndex = 1
            Assert.Equal("Current matches for Bart Able :", f.currentMatches.Text)
        End Using
    End Sub
End Class
