Imports System.Reflection

''' <summary>
''' Exercises bout placement on mats. AddBout picks a mat, numbers the bout and links both
''' wrestlers, and Remove undoes all of that. Other tests move a bout between mats through
''' MeetSetup's private ChangeMat, reorder a mat with OptimizeMatOrder, and apply the home-team mat
''' rule. Each test calls StartMeet first, which resets the mats and the settings these steps read.
''' </summary>
Public Class BoutTests
    <Fact>
    Public Sub AddBoutFindsAMatAndRemoveTakesItOff()
        Dim home = NewTeam("HOM", "Ann,Lee,70,10,2,3")
        Dim away = NewTeam("AWY", "Bob,Ray,72,10,2,3")
        StartMeet(3, home, away)
        Dim ann = home.GetMember(0), bob = away.GetMember(0)

        Dim b As New Bout
        ' Bob is passed first, yet Ann of the home team is expected as Wrestler1, so AddBout does
        ' not keep the argument order.
        b.AddBout(bob, ann, Nothing)
        Assert.Same(AllMats(1), b.OnMat)
        Assert.Same(b.OnMat, b.DefaultMat)
        Assert.Same(ann, b.Wrestler1)
        ' The first bout on the second mat is expected to be numbered 200.
        Assert.Equal(200, b.BoutNumber)
        Assert.Same(b, bob.FindBout(ann))

        b.Remove()
        Assert.Equal(0, AllMats(1).Count)
        Assert.Equal(0, ann.NumberOfBouts())
        Assert.Equal(0, bob.NumberOfBouts())
    End Sub

    <Fact>
    Public Sub MovedBoutTakesItsNewPlaceAndOptimizeSeparatesAWrestlersBouts()
        Dim home = NewTeam("HOM", "A,One,60,10,2,3", "D,Four,60,10,2,3", "F,Six,60,10,2,3", "H,Eight,60,10,2,3")
        Dim away = NewTeam("AWY", "B,Two,60,10,2,3", "C,Three,60,10,2,3", "E,Five,60,10,2,3", "G,Seven,60,10,2,3", "I,Nine,60,10,2,3")
        StartMeet(2, home, away)
        ' Replaces StartMeet's BoutOverlap of 4 with 1 for the bouts added and optimised below.
        Pairings.My.Settings.BoutOverlap = 1
        ' Home wrestler 0 gets two bouts and every other wrestler gets one, so the mat has a clash
        ' to separate.
        For Each p In {({0, 0}), ({0, 1}), ({1, 2}), ({2, 3}), ({3, 4})}
            Dim b As New Bout
            b.AddBout(home.GetMember(p(0)), away.GetMember(p(1)), Nothing)
        Next
        Dim mat = MeetMats(1)
        ' GetBout(4) is the fifth bout on that mat, and after the move the mat keeps four.
        Dim moved = mat.GetBout(4)
        Dim row As Integer = 0
        ' ChangeMat is private, so it is called through reflection; any ByRef write to row goes
        ' into the argument array, not into the local.
        GetType(MeetSetup).GetMethod("ChangeMat", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(New MeetSetup(), New Object() {moved, MeetMats(0), row})
        Assert.Same(MeetMats(0), moved.OnMat)
        Assert.Equal(100, moved.BoutNumber)
        Assert.Equal(4, mat.Count)

        Dim order = mat.Bouts.ToList()
        ' A locked mat must refuse to optimise, returning False and leaving the order unchanged.
        mat.ToggleLock()
        Assert.False(mat.OptimizeMatOrder())
        Assert.Equal(order, mat.Bouts)
        mat.ToggleLock()

        ' Rnd(-1) followed by Randomize(7) reseeds VB's generator, so the optimiser sees the same
        ' random sequence on every run.
        Rnd(-1)
        Randomize(7)
        ' The first bout must overlap before optimising, so the zero-overlap check afterwards
        ' shows a real change.
        Assert.NotEqual(0, BoutOverlaps(mat.GetBout(0), 0))
        mat.OptimizeMatOrder()
        For i As Integer = 0 To mat.Count - 1
            Assert.Equal(0, BoutOverlaps(mat.GetBout(i), i))
        Next
    End Sub

    <Fact>
    Public Sub UnderTheHomeTeamRuleRestartKeepsAHomeWrestlersBoutsOnOneMat()
        Dim home = NewTeam("HOM", "Ann,Lee,70,10,2,3")
        Dim away = NewTeam("AWY", "Bob,Ray,72,10,2,3", "Cal,Day,72,10,2,3")
        StartMeet(6, home, away)
        ' Switched on after StartMeet, which turns the rule off.
        Pairings.My.Settings.HomeTeamMatRule = True
        Dim first As New Bout, second As New Bout
        first.AddBout(home.GetMember(0), away.GetMember(0), Nothing)
        second.AddBout(home.GetMember(0), away.GetMember(1), Nothing)
        Assert.Same(first.OnMat, second.OnMat)

        ' As the restart does: every bout off its mat, then placed again in mat order, which an
        ' optimised mat may have turned around.
        For Each b In {first, second}
            b.OnMat.Bouts.Clear()
            b.OnMat = Nothing
        Next
        ' Placing the second bout first mimics a mat order that has been turned around; the first
        ' bout must still follow Ann to the same mat.
        second.AssignNewMat()
        first.AssignNewMat()
        Assert.Same(second.OnMat, first.OnMat)
    End Sub
End Class
