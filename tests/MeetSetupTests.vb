''' <summary>
''' Opens MeetSetup on a two-team meet and checks how the current wrestler follows the selected team
''' tab. The second test checks what the context menu and its items do once a tab has no attending
''' wrestler left.
''' </summary>
Public Class MeetSetupTests
    <Fact>
    Public Sub EachTeamTabShowsTheMatchesOfItsHighlightedWrestler()
        ' In both teams the first member also sorts first.
        Dim home = NewTeam("HOM", "Hank,Adams,60,10,2,3", "Ivan,Baker,62,10,1,2")
        Dim away = NewTeam("AW2", "Bart,Able,61,10,2,3", "Carl,Zane,64,10,1,2")
        StartMeet(2, home, away)
        Using f As New MeetSetup()
            f.Show()
            ' On showing, the first home wrestler is current; the label keeps a space before the
            ' colon.
            Assert.Equal("Current matches for Hank Adams :", f.currentMatches.Text)
            f.teamTabs.SelectedIndex = 1
            Assert.Equal("Current matches for Bart Able :", f.currentMatches.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ATeamWithNoAttendingWrestlerLeavesNobodyCurrent()
        Dim home = NewTeam("HOM", "Hank,Adams,60,10,2,3", "Ivan,Baker,62,10,2,3")
        Dim away = NewTeam("AW2", "Bart,Able,61,10,2,3")
        StartMeet(2, home, away)
        Dim hank = home.GetMember(0), bart = away.GetMember(0)
        Dim b As New Bout
        b.AddBout(hank, home.GetMember(1), Nothing)
        Using f As New MeetSetup()
            f.Show()
            f.teamTabs.SelectedIndex = 1
            ' Bart is the away team's only wrestler, so marking him absent empties the opposition
            ' grid.
            f.NotAttendingToolStripMenuItem.PerformClick()
            Assert.False(bart.Attending)
            Assert.Equal(0, f.opposition.Rows.Count)
            ' With no one current, the menu is expected not to open, and its items then change
            ' nobody.
            f.PairingsMenuStrip.Show(f.PairingsTeamGrid, New Point(5, 5))
            Assert.False(f.PairingsMenuStrip.Visible)
            f.ArriveLateToolStripMenuItem.PerformClick()
            Assert.False(bart.ArriveLate)

            ' Hank was current on the home tab, and stays so no longer on the empty tab.
            f.teamTabs.SelectedIndex = 0
            f.teamTabs.SelectedIndex = 1
            Assert.Equal(0, f.matchesSoFar.Rows.Count)
            f.ArriveLateToolStripMenuItem.PerformClick()
            Assert.False(hank.ArriveLate)
        End Using
    End Sub
End Class
