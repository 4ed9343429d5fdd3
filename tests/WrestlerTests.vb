''' <summary>
''' Tests Wrestler's range-checked setters, the CanWrestle pairing rules and how GetAffinityFor
''' ranks opponents. Kid builds each wrestler from a weight, an age in months and an experience
''' value.
''' </summary>
Public Class WrestlerTests
    ''' <summary>
    ''' The age is given in months so a test can sit just inside or outside the one-year age limit,
    ''' e.g. 132 or 138 months against 120.
    ''' </summary>
    Private Shared Function Kid(weight As Double, ageMonths As Integer, experience As Integer) As Wrestler
        Dim w As New Wrestler("A", "B")
        w.Weight = weight
        w.Birthday = Today.AddMonths(-ageMonths)
        w.Experience = experience
        Return w
    End Function

    <Fact>
    Public Sub SettersRefuseValuesOutOfRange()
        Dim w As New Wrestler()
        Assert.Throws(Of Exception)(Sub() w.FirstName = "  ")
        Assert.Throws(Of Exception)(Sub() w.LastName = "")
        Assert.Throws(Of Exception)(Sub() w.Weight = 20)
        Assert.Throws(Of Exception)(Sub() w.Weight = 300)
        Assert.Throws(Of Exception)(Sub() w.Experience = -1)
        Assert.Throws(Of Exception)(Sub() w.Experience = 15)
        Assert.Throws(Of Exception)(Sub() w.Skill = 6)
        Assert.Throws(Of Exception)(Sub() w.Birthday = Today.AddYears(-2))
        Assert.Throws(Of Exception)(Sub() w.Birthday = Today.AddYears(-25))
        w.Weight = 20.5
        w.Experience = 14
        w.Skill = 0
        w.Birthday = Today.AddMonths(-131)
        ' 131 months is about 10.92 years, and Age is expected as 10.9.
        Assert.Equal(10.9, w.Age)
    End Sub

    <Fact>
    Public Sub CanWrestleFollowsEachRule()
        Dim home = NewTeam("HOM"), away = NewTeam("AWY")
        StartMeet(1, home, away)
        Dim a = Kid(50, 120, 1)
        ' The three flags switch the weight, age and no-experience rules on. 50 allows a gap up to
        ' 50 × 0.1 + 1 = 6, so 56 passes and 56.5 fails.
        Assert.True(a.CanWrestle(Kid(56, 120, 2), True, True, True))
        Assert.False(a.CanWrestle(Kid(56.5, 120, 2), True, True, True))
        Assert.True(a.CanWrestle(Kid(56.5, 120, 2), False, True, True))
        ' One year older (132 months) passes and 138 months fails under StartMeet's AgeDiff of 1;
        ' clearing the age flag lifts this.
        Assert.True(a.CanWrestle(Kid(50, 132, 2), True, True, True))
        Assert.False(a.CanWrestle(Kid(50, 138, 2), True, True, True))
        Assert.True(a.CanWrestle(Kid(50, 138, 2), True, False, True))
        ' An inexperienced opponent is refused for a wrestler with experience unless the third
        ' flag is off, while two without experience may meet.
        Assert.False(a.CanWrestle(Kid(50, 120, 0), True, True, True))
        Assert.True(a.CanWrestle(Kid(50, 120, 0), True, True, False))
        Assert.True(Kid(50, 120, 0).CanWrestle(Kid(50, 120, 0), True, True, True))
        ' Nobody may wrestle himself, even with every rule off.
        Assert.False(a.CanWrestle(a, False, False, False))

        Dim absent = Kid(50, 120, 1)
        absent.Attending = False
        Assert.False(a.CanWrestle(absent, False, False, False))

        home.AddMember(a)
        Dim b = Kid(50, 120, 1), c = Kid(50, 120, 1)
        away.AddMember(b)
        Dim bout As New Bout
        bout.AddBout(a, b, Nothing)
        ' An existing bout blocks a second bout between the same pair, and with MaxBoutsPerMeet at
        ' 1, a's single bout blocks new pairings in either direction.
        Assert.False(a.CanWrestle(b, False, False, False))
        Assert.True(a.CanWrestle(c, False, False, False))
        Pairings.My.Settings.MaxBoutsPerMeet = 1
        Assert.False(a.CanWrestle(c, False, False, False))
        Assert.False(c.CanWrestle(a, False, False, False))
    End Sub

    <Fact>
    Public Sub GetAffinityForRanksACloserWrestlerLower()
        Pairings.My.Settings.WeightVal = 15
        Pairings.My.Settings.AgeVal = 7
        Pairings.My.Settings.ExpVal = 3.5
        Pairings.My.Settings.SkillVal = 6
        Dim a = Kid(60, 120, 2)
        Assert.Equal(0, a.GetAffinityFor(Kid(60, 120, 2)))
        Assert.True(a.GetAffinityFor(Kid(62, 120, 2)) < a.GetAffinityFor(Kid(66, 120, 2)))
        Assert.True(a.GetAffinityFor(Kid(60, 126, 2)) < a.GetAffinityFor(Kid(60, 132, 2)))
        Assert.True(a.GetAffinityFor(Kid(60, 120, 3)) < a.GetAffinityFor(Kid(60, 120, 5)))
        ' With WeightVal 15, a weight gap of 6 alone is expected to score exactly 15, while an
        ' identical wrestler scores 0.
        Assert.Equal(15, a.GetAffinityFor(Kid(66, 120, 2)))
    End Sub
End Class
