''' <summary>
''' Runs AutoCreateMatches over hand-built meets and checks its output against the pairing rules
''' rather than against exact pairings. The first test checks each produced bout against the team,
''' attendance, weight, age and experience rules and the per-wrestler bout cap. The second test
''' checks that a bout already on a mat can be dropped.
''' </summary>
Public Class PairingTests
    <Fact>
    Public Sub AutoCreateMatchesPairsAttendingWrestlersOfOtherTeamsWithinTheRules()
        Dim home = NewTeam("HOM", "Adam,Hill,60,10,2,3", "Ben,Hart,66,10,1,2", "Carl,Moss,75,11,3,4", "Eli,Park,52,9,0,1")
        Dim one = NewTeam("AW1", "Gus,Reed,61,10,2,3", "Hal,Stone,67,10,1,3", "Ian,Tate,74,11,3,3", "Lou,West,53,9,0,2")
        Dim two = NewTeam("AW2", "Max,York,59,10,2,2", "Ned,Zane,68,10,2,3", "Oli,Ames,76,11,3,3", "Quin,Cole,51,9,0,1")
        StartMeet(3, home, one, two)
        ' A MaxBoutsPerMeet of 2 is the cap checked for every wrestler below.
        Pairings.My.Settings.MaxBoutsPerMeet = 2
        minNumBouts = 2
        Dim absent = one.GetMember(1)
        absent.Attending = False

        AutoCreateMatches(False)

        Dim bouts = MeetMats.SelectMany(Function(m) m.Bouts).ToList()
        Assert.NotEmpty(bouts)
        For Each b In bouts
            Assert.Contains(b.OnMat, MeetMats)
            Assert.NotSame(b.Wrestler1.MyTeam, b.Wrestler2.MyTeam)
            Assert.True(b.Wrestler1.Attending And b.Wrestler2.Attending)
            Dim lighter = Math.Min(b.Wrestler1.Weight, b.Wrestler2.Weight)
            ' The gap may be at most 10% of the lighter weight plus one: 60 against 66 (limit 7)
            ' passes, while 52 against 59 (limit 6.2) fails.
            Assert.True(Math.Abs(b.Wrestler1.Weight - b.Wrestler2.Weight) <= lighter * 0.1 + 1)
            Assert.True(Math.Abs(b.Wrestler1.Age - b.Wrestler2.Age) <= 1)
            ' A wrestler with no experience is paired only with another wrestler who has none.
            Assert.Equal(b.Wrestler1.Experience = 0, b.Wrestler2.Experience = 0)
        Next
        For Each t In teams
            For Each w In t.Members
                Assert.True(w.NumberOfBouts() <= 2)
                ' Each wrestler's own count must match the bouts found on the mats, so both sides
                ' of every bout stay linked.
                Assert.Equal(w.NumberOfBouts(), bouts.Where(Function(b) b.HasThisGuy(w)).Count())
            Next
        Next
        Assert.Equal(0, absent.NumberOfBouts())
    End Sub

    <Fact>
    Public Sub TheLastBoutOnAMatIsDroppedWhenBothWrestlersHaveTooMany()
        Dim home = NewTeam("HOM", "Adam,Hill,60,10,2,3", "Ben,Hart,60,10,2,3", "Carl,Moss,60,10,2,3")
        Dim away = NewTeam("AW1", "Gus,Reed,60,10,2,3", "Hal,Stone,60,10,2,3", "Ian,Tate,60,10,2,3")
        StartMeet(1, home, away)
        minNumBouts = 0
        Dim adam = home.GetMember(0), gus = away.GetMember(0)
        ' Adam and Gus get three bouts each, the last one against each other, while the other four
        ' wrestlers get one each.
        For Each pair In {({adam, away.GetMember(1)}), ({adam, away.GetMember(2)}), ({gus, home.GetMember(1)}), ({gus, home.GetMember(2)}), ({adam, gus})}
            Dim b As New Bout
            b.AddBout(pair(0), pair(1), Nothing)
        Next

        AutoCreateMatches(False)

        ' The Adam–Gus bout, added last to the mat, is expected to be gone, and the other four
        ' kept.
        Assert.Null(adam.FindBout(gus))
        Assert.Equal(4, MeetMats(0).Count)
    End Sub
End Class
