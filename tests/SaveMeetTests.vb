Imports System.Xml.Xsl

''' <summary>
''' Saves a meet with SaveAllMeetFiles and checks each file written beside the .wrs: the .excel.xml
''' and .web.xml exports and a copy of the stylesheet. One test renders the web file through that
''' stylesheet. Another clears the in-memory meet and reads the .wrs back with RecallMeetXML, which
''' these tests expect to return False after a successful load. The last test checks the team id
''' counter after opening a meet.
''' </summary>
Public Class SaveMeetTests
    <Fact>
    Public Sub SavedWebXmlShowsThroughItsStylesheet()
        Dim home = NewTeam("HOM", "Ann,Lee,70,10,2,3")
        Dim away = NewTeam("AWY", "Bob,Ray,72,10,2,3")
        StartMeet(2, home, away)
        Dim b As New Bout
        b.AddBout(away.GetMember(0), home.GetMember(0), Nothing)
        ' Taken from the test output folder; the load below expects a copy in the meet's own
        ' folder.
        Pairings.My.Settings.PairingsXslFileName = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pairings.xsl")
        MeetFullFileName = TempMeetFile()

        SaveAllMeetFiles(False)

        Dim folder = IO.Path.GetDirectoryName(MeetFullFileName)
        Dim xsl As New XslCompiledTransform()
        xsl.Load(IO.Path.Combine(folder, "pairings.xsl"))
        Dim html As New IO.StringWriter()
        xsl.Transform(IO.Path.Combine(folder, "meet.web.xml"), Nothing, html)
        ' The web view shows the bout number and the first name cut to an initial, e.g. "B Ray
        ' (AWY)".
        Assert.Contains(b.BoutNumber & ": B Ray (AWY)", html.ToString())
        Assert.Contains("<td>Ann Lee (HOM)</td>", html.ToString())
    End Sub

    <Fact>
    Public Sub SavedMeetOpensWithItsTeamsBoutsAndMats()
        Dim home = NewTeam("HOM", "Ann,Lee,70,10,2,3", "Cal,Day,80,12,4,4")
        Dim away = NewTeam("AWY", "Bob,Ray,72,10,2,3", "Dan,Fox,82,12,4,2")
        StartMeet(3, home, away)
        Dim first As New Bout, second As New Bout
        first.AddBout(away.GetMember(0), home.GetMember(0), Nothing)
        second.AddBout(home.GetMember(1), away.GetMember(1), Nothing)
        home.GetMember(1).LeaveEarly = True
        MeetFullFileName = TempMeetFile()

        SaveAllMeetFiles(False)

        ' The companion files share the meet file's base name, so meet.wrs gives meet.excel.xml
        ' and meet.web.xml.
        Dim baseName = MeetFullFileName.Replace(".wrs", "")
        Assert.Equal(2, XElement.Load(MeetFullFileName).Descendants("Bout").Count())
        Assert.Contains("Dan Fox", IO.File.ReadAllText(baseName & ".excel.xml"))
        Assert.Equal(2, XElement.Load(baseName & ".web.xml").Descendants("MatBout").Count())

        Dim firstNumber = first.BoutNumber
        ' Everything is cleared so that all checked below must come from the file.
        teams.Clear()
        MeetMats.Clear()
        For Each m In AllMats
            m.Bouts.Clear()
        Next
        Assert.False(RecallMeetXML(MeetFullFileName))

        Assert.Equal({"HOM", "AWY"}, teams.Select(Function(t) t.TeamSymbol))
        Assert.Equal(3, MeetMats.Count)
        Dim ann = teams(0).GetMember(0), cal = teams(0).GetMember(1)
        Assert.Equal("Ray", ann.Bouts.Single().OtherGuy(ann).LastName)
        ' Recalled mats are the same AllMats objects as before, not new ones.
        Assert.Same(AllMats(1), ann.Bouts.Single().OnMat)
        Assert.Equal(firstNumber, ann.Bouts.Single().BoutNumber)
        Assert.Same(AllMats(2), cal.Bouts.Single().OnMat)
        Assert.True(cal.LeaveEarly)
        ' Cal's Age of 12.0 is rebuilt from the saved birthday.
        Assert.Equal(12.0, cal.Age)
    End Sub

    <Fact>
    Public Sub ATeamAddedAfterOpeningAMeetTakesAnIdNoOpenedTeamHas()
        ' The saved id is one that the next new team would otherwise be given again.
        Dim file = TempMeetFile()
        Dim savedId = New Team().TeamId + 2
        Dim meet = <Meet Version="3000"><Team ID=<%= savedId %> File="a.csv" Name="A Club" Symbol="A" Color="-16776961"/></Meet>
        meet.Save(file)
        Assert.False(RecallMeetXML(file))
        Assert.Equal(savedId, teams(0).TeamId)
        ' Recall must move the id counter past the opened team's id, so a team made afterwards
        ' cannot reuse it.
        Assert.NotEqual(savedId, New Team().TeamId)
    End Sub
End Class
