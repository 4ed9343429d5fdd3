''' <summary>
''' Builds an XML meet summary that points to the pairings.xsl stylesheet and saves it to a file.
''' The root holds one Team element per entry in teams and then one Mat element per entry in
''' MeetMats. Team sections list attending members sorted by name, each with their bouts sorted by
''' bout number. Mat sections list each mat's bouts in the mat's own order.
''' </summary>
Public Class WebXMLWriter

    Private Class namecompare
        Implements IComparer(Of Wrestler)

        Public Function Compare(x As Wrestler, y As Wrestler) As Integer Implements System.Collections.Generic.IComparer(Of Wrestler).Compare
            If x.LastName + x.FirstName = y.LastName + y.FirstName Then Return 0
            ' Compares concatenated last and first names with no separator, so "Lee"+"Ann" sorts
            ' before "Lee"+"Bo", and "Ab"+"C" ties with "A"+"bC".
            Return If(x.LastName + x.FirstName < y.LastName + y.FirstName, -1, 1)
        End Function
    End Class

    Private Shared Sub AddTeamTable(ByVal team As Team, ByVal doc As XDocument)
        Dim teamElement As XElement
        teamElement = _
            <Team Name=<%= team.TeamName %> Symbol=<%= team.TeamSymbol %> Color=<%= ColorTranslator.ToHtml(team.TeamColor) %>>
                <%= "" %>
            </Team>
        Dim Namelist As List(Of Wrestler)

        ' Sorting a copy leaves the team's own member list, which Members returns directly, in its
        ' original order.
        Namelist = New List(Of Wrestler)
        For Each w In team.Members
            Namelist.Add(w)
        Next
        Namelist.Sort(New namecompare)
        Dim bouts As List(Of Bout)

        ' for each member, print name and bouts
        For Each w2 In Namelist
            ' Members who are not attending are left out of the output.
            If w2.Attending Then
                Dim member As XElement
                member = _
                <Member FirstName=<%= w2.FirstName %> LastName=<%= w2.LastName %> Age=<%= w2.Age %> Weight=<%= w2.Weight %> Skill=<%= w2.Skill %> Experience=<%= w2.Experience %>>
                    <%= "" %>
                </Member>
                ' to sort the bouts, copy to a list
                bouts = New List(Of Bout)
                For Each b In w2.Bouts
                    bouts.Add(b)
                Next
                ' Bouts are copied first so that sorting does not reorder the wrestler's own
                ' collection.
                bouts.Sort(New boutnumcompare)
                Dim opp As Wrestler
                For Each b2 In bouts
                    opp = b2.OtherGuy(w2)
                    Dim xboutElement As XElement = _
        <Bout Number=<%= b2.BoutNumber %> OppTeam=<%= opp.MyTeam.TeamSymbol %> Opponent=<%= opp.BriefName %>></Bout>
                    member.Add(xboutElement)
                Next
                teamElement.Add(member)
            End If
        Next
        doc.Root.Add(teamElement)
    End Sub

    Private Class boutnumcompare
        Implements IComparer(Of Bout)

        Public Function Compare(x As Bout, y As Bout) As Integer Implements System.Collections.Generic.IComparer(Of Bout).Compare
            ' Only the last two digits are compared: 203 sorts before 112 because 3 < 12, and 105
            ' ties with 205.
            If x.BoutNumber Mod 100 = y.BoutNumber Mod 100 Then Return 0
            Return If(x.BoutNumber Mod 100 < y.BoutNumber Mod 100, -1, 1)
        End Function
    End Class

    Private Shared Sub AddMatTable(ByVal mat As WMat, ByVal doc As XDocument)
        Dim matElement As XElement
        matElement = _
        <Mat Name=<%= mat.MatName %>>
            <%= "" %>
        </Mat>
        ' Bouts keep the mat's own order; they are not sorted here.
        For Each b In mat.Bouts
            matElement.Add(
        <MatBout Number=<%= b.BoutNumber %>>
            <Wrestler1 Team=<%= b.Wrestler1.MyTeam.TeamSymbol %> Name=<%= b.Wrestler1.FullName %>/>
            <Wrestler2 Team=<%= b.Wrestler2.MyTeam.TeamSymbol %> Name=<%= b.Wrestler2.FullName %>/>
        </MatBout>)
        Next
        doc.Root.Add(matElement)
    End Sub

    Public Shared Sub WriteMeetAsXML(ByVal filename As String, ByVal meetname As String)
        ' Complete tournament results in one file

        Dim doc As XDocument = <?xml version="1.0"?>
                               <?xml-stylesheet type="text/xsl" href="pairings.xsl"?>
                               <Meet Name=<%= meetname %> ShowStats=<%= False %>>
                                   <%= "" %>
                               </Meet>
        ' Teams are added before mats, so all Team elements come first in the file.
        For Each t In teams
            AddTeamTable(t, doc)
        Next
        For Each m In MeetMats
            AddMatTable(m, doc)
        Next
        doc.Save(filename, SaveOptions.OmitDuplicateNamespaces)
    End Sub


End Class
