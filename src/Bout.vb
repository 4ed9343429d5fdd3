''' <summary>
''' A bout pairs two wrestlers and links itself to both of them and to a mat. AddBout puts a
''' home-team wrestler (teams(0)) in the first slot, registers the bout with each wrestler, and
''' places it on the given mat or on one picked by FindMat. Remove undoes those links and clears
''' every field. AddXML writes the default mat number, team ids and member indexes, and ReadFromXML
''' resolves them back and hands them to AddBout, so the two must stay in step.
''' </summary>
Friend Class Bout
    Private m_wrestler1 As Wrestler
    Private m_wrestler2 As Wrestler
    Private m_defaultMat As WMat
    Private m_onMat As WMat
    Public Property OnMat() As WMat
        Get
            Return m_onMat
        End Get
        Set(ByVal value As WMat)
            m_onMat = value
        End Set
    End Property
    ReadOnly Property Wrestler1() As Wrestler
        Get
            Return m_wrestler1
        End Get
    End Property
    ReadOnly Property Wrestler2() As Wrestler
        Get
            Return m_wrestler2
        End Get
    End Property
    ReadOnly Property HomeWrestler() As Wrestler
        Get
            ' After AddBout, a home wrestler is always in the first slot, so the check on
            ' m_wrestler2 only returns it if the fields were set some other way.
            If (Nothing Is m_wrestler1) Then
                Return Nothing
            ElseIf m_wrestler1.MyTeam Is Wrestling.teams(0) Then
                Return m_wrestler1
            ElseIf m_wrestler2.MyTeam Is Wrestling.teams(0) Then
                Return m_wrestler2
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public Sub Remove()
        ' The bout leaves its mat first, while OnMat is still set, and only then leaves each
        ' wrestler.
        If (Not OnMat Is Nothing) Then
            OnMat.RemoveBout(Me)
        End If
        m_wrestler1.RemoveMatch(Me)
        m_wrestler2.RemoveMatch(Me)
        m_wrestler1 = Nothing
        m_wrestler2 = Nothing
        m_onMat = Nothing
        m_defaultMat = Nothing
    End Sub
    Public Property DefaultMat() As WMat
        Get
            Return m_defaultMat
        End Get
        Set(ByVal value As WMat)
            m_defaultMat = value
        End Set
    End Property
    ReadOnly Property BoutNumber() As Integer
        Get
            ' Off a mat the getter reaches its end without a Return, so it yields the Integer
            ' default, 0.
            If (Not OnMat Is Nothing) Then
                Return OnMat.GetBoutNumber(Me)
            End If
        End Get
    End Property
    Public Function OtherGuy(ByRef w As Wrestler) As Wrestler
        ' Any wrestler that is not m_wrestler1, even one not in this bout, gets m_wrestler1 back.
        If w Is m_wrestler1 Then
            Return m_wrestler2
        Else
            Return m_wrestler1
        End If
    End Function
    Public Sub AddBout(ByRef firstGuy As Wrestler, ByRef secondGuy As Wrestler, ByRef m As WMat)
        If (secondGuy.MyTeam Is Wrestling.teams(0)) Then
            m_wrestler1 = secondGuy
            m_wrestler2 = firstGuy
        Else
            m_wrestler1 = firstGuy
            m_wrestler2 = secondGuy
        End If
        firstGuy.AddMatch(Me)
        secondGuy.AddMatch(Me)
        ' m is ByRef, so a mat chosen here is also written back to the caller, and it becomes the
        ' default mat. A mat the caller passes in leaves DefaultMat unchanged.
        If (m Is Nothing) Then
            m = FindMat()
            m_defaultMat = m
        End If
        If (Not m Is Nothing) Then
            m.AddBout(Me, -1)
        End If
    End Sub
    Public Sub AssignNewMat()
        DefaultMat = FindMat()
        DefaultMat.AddBout(Me, -1)
    End Sub
    Public Function HasThisGuy(ByRef w As Wrestler) As Boolean
        Return Wrestler1 Is w Or Wrestler2 Is w
    End Function
    ''' <summary>Determine if another matchup contains either of the same wrestlers in this matchup</summary>
    ''' <param name="b">The other matchup to test against</param>
    ''' <returns>0 if no same wrestlers, 1 guyA, 2 for guyB, 3 for both guys on this bout present in other bout</returns>
    Public Function IsEitherGuySame(ByRef b As Bout) As Integer
        Dim k = 0
        ' The bits refer to the other bout's slots: for this bout (A,B) and other bout (B,C), b's
        ' first wrestler B matches so k=1, and C does not, so the result is 1.
        If (b.m_wrestler1 Is m_wrestler1) Or (b.m_wrestler1 Is m_wrestler2) Then k = 1
        If (b.m_wrestler2 Is m_wrestler1) Or (b.m_wrestler2 Is m_wrestler2) Then k = k + 2
        Return k
    End Function
    Public Function FindMat() As WMat
        Dim best As WMat = Nothing
        Dim fewestBouts As Int16 = 1000
        Dim smallestMiss As Double = 1000.0
        Dim leastIndex = 0
        ' Picks the mat with the fewest bouts among mats that can hold this bout. If none can, it
        ' falls back to the mat it misses by the least. If no miss is under 1000, it
        ' falls back to the first mat.
        For Each M In Wrestling.MeetMats
            Dim missedBy As Double
            If M.CanHold(Me, missedBy) Then
                Dim boutCount As Int16 = M.Count
                ' The test is strict, so on a tie the earlier mat in MeetMats is kept.
                If boutCount < fewestBouts Then
                    best = M
                    fewestBouts = boutCount
                End If
            ElseIf (missedBy < smallestMiss) Then
                smallestMiss = missedBy
                ' This assumes MatNumber is one more than the mat's position in MeetMats.
                leastIndex = M.MatNumber - 1
            End If
        Next
        If best Is Nothing Then best = Wrestling.MeetMats(leastIndex)
        Return best
    End Function
    Public Sub AddXML(ByVal root As System.Xml.Linq.XElement)
        ' ID1 and ID2 are positions within each team, which ReadFromXML passes to GetMember.
        Dim bout = <Bout DefaultMat=<%= m_defaultMat.MatNumber %>
                       Team1=<%= Wrestler1.MyTeam.TeamId %>
                       ID1=<%= Wrestler1.MyTeam.GetIndexOf(Wrestler1) %>
                       Team2=<%= Wrestler2.MyTeam.TeamId %>
                       ID2=<%= Wrestler2.MyTeam.GetIndexOf(Wrestler2) %>/>
        root.Add(bout)
    End Sub
    Public Sub ReadFromXML(ByVal mat As WMat, ByVal root As System.Xml.Linq.XElement)
        Dim d As Integer = root.Attribute("DefaultMat").Value
        m_defaultMat = Wrestling.MeetMats(d - 1)
        Dim t1, t2 As Integer, w1, w2 As Wrestler
        t1 = root.Attribute("Team1").Value
        Dim i As Integer = root.Attribute("ID1").Value
        w1 = Pairings.Team.FindById(t1).GetMember(i)
        t2 = root.Attribute("Team2").Value
        i = root.Attribute("ID2").Value
        w2 = Pairings.Team.FindById(t2).GetMember(i)

        ' When mat is Nothing, AddBout runs FindMat and replaces the default mat just read from
        ' the XML.
        AddBout(w1, w2, mat)

    End Sub
End Class
