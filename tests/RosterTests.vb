Public Class RosterTests
    <Fact>
    Public Sub ImportRosterMakesAWrestlerOfEachGoodRow()
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, "' First, Last, Weight, Birthday, Experience, Skill" & vbLf &
                                   "Ann, Lee, 70.5, " & Today.AddYears(-10).ToShortDateString() & ", 2, 3" & vbLf &
                                   "Bob, Ray, 82, " & Today.AddYears(-12).ToShortDateString() & ", 0, 1" & vbLf)
        Dim t As New Team With {.TeamFileName = file}
        t.ImportRoster()

        Assert.Equal(2, t.getCount())
        Dim ann As Wrestler = t.GetMember(0)
        Assert.Equal("Ann Lee", ann.FullName)
        Assert.Equal(70.5, ann.Weight)
        Assert.Equal(10.0, ann.Age)
        Assert.Equal(2, ann.Experience)
        Assert.Equal(3, ann.Skill)
        Assert.Same(t, ann.MyTeam)
        Assert.Equal("Bob Ray", t.GetMember(1).FullName)
    End Sub
End Class
