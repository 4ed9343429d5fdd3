Imports System.Xml.Xsl

Public Class SaveMeetTests
    <Fact>
    Public Sub SavedWebXmlShowsThroughItsStylesheet()
        Dim home = NewTeam("HOM", "Ann,Lee,70,10,2,3")
        Dim away = NewTeam("AWY", "Bob,Ray,72,10,2,3")
        StartMeet(2, home, away)
        Dim b As New Bout
        b.AddBout(away.GetMember(0), home.GetMember(0), Nothing)
        Pairings.My.Settings.PairingsXslFileName = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pairings.xsl")
        MeetFullFileName = TempMeetFile()

        SaveAllMeetFiles(False)

        Dim folder = IO.Path.GetDirectoryName(MeetFullFileName)
        Dim xsl As New XslCompiledTransform()
        xsl.Load(IO.Path.Combine(folder, "pairings.xsl"))
        Dim html As New IO.StringWriter()
        xsl.Transform(IO.Path.Combine(folder, "meet.web.xml"), Nothing, html)
        Assert.Contains(b.BoutNumber & ": B Ray (AWY)", html.ToString())
        Assert.Contains("<td>Ann Lee (HOM)</td>", html.ToString())
    End Sub
End Class
