' Keeps a team's roster of wrestlers and moves it between a comma-separated roster file, an XML
' meet save and in-memory bout pairing. Each Team takes a unique id from a shared counter when
' constructed, and ReadFromXML keeps that counter ahead of any saved id. Members enter through
' AddMember, which sets the wrestler's back-reference to the team, and leave through RemoveMember
' or ImportRoster, which first drop the wrestler's matches. ImportRoster clears the roster and
' then runs Import, which passes each file row to AddNewMember for validation; WriteRoster writes
' the same six fields back.
Option Infer On

Class Team
    Public TeamFileName, TeamName, TeamSymbol As String
    Public Property TeamColor As Color
    Private m_teamid As Integer
    Private m_members As New List(Of Wrestler)
    ''' <summary>
    ''' Shared by all teams and never decremented, so ids stay unique within a run; ReadFromXML also
    ''' raises it past loaded ids.
    ''' </summary>
    Private Shared s_highestTeamId As Integer = 1

    Public Sub New()
        m_teamid = s_highestTeamId
        s_highestTeamId += 1
    End Sub

    Public ReadOnly Property Members As List(Of Wrestler)
        Get
            Return m_members
        End Get
    End Property

    Public ReadOnly Property HasMembers As Boolean
        Get
            Return m_members.Count > 0
        End Get
    End Property

    Public ReadOnly Property TeamId As Integer
        Get
            Return m_teamid
        End Get
    End Property

    ''' <summary>
    ''' Members returns the new list after this call; a list obtained from it earlier is the old
    ''' one, which ends up empty.
    ''' </summary>
    Public Sub randomizeTeam()
        ' randomize the order of the members
        Dim i As Integer
        Dim newTeam As New List(Of Wrestler)
        Dim w As Wrestler
        While m_members.Count > 0
            ' Rnd is in [0, 1), so the index always falls in 0..Count-1; with 3 left and Rnd =
            ' 0.7, Int(2.1) picks index 2.
            i = CInt(Int(m_members.Count * Rnd()))
            w = m_members(i)
            m_members.RemoveAt(i)
            newTeam.Add(w)
        End While
        m_members = newTeam
    End Sub

    Public Sub AddMember(ByVal w As Wrestler)
        ' The back-reference is set before adding, and nothing stops the same wrestler from being
        ' added twice.
        w.MyTeam = Me
        m_members.Add(w)
    End Sub

    Public Sub RemoveMember(ByVal w As Wrestler)
        ' MyTeam is not cleared, so the removed wrestler still points at this team.
        w.RemoveAllMatches()
        m_members.Remove(w)
    End Sub

    Public Function getCount() As Integer
        Return m_members.Count
    End Function

    ''' <summary>
    ''' Returns False without pairing anyone when the wrestler is absent or already has at least
    ''' minNumBouts bouts.
    ''' </summary>
    Public Function findMatch(ByVal theWrestler As Wrestler) As Boolean
        ' For wrestler theWrestler, find (best?) match in this team
        Dim tempBout As Bout
        Dim bestMatch, bestpick, memberIndex, affinity As Short
        Dim foundMatch As Boolean = False

        ' error checking: make sure the wrestler is attending
        If theWrestler.Attending = False Then Return False

        ' error checking: make sure the wrestler doesn't already have enough bouts
        If theWrestler.NumberOfBouts() >= minNumBouts Then Return False

        ' Candidates need an affinity below this start value; because the test is strict, ties
        ' keep the earlier member, so affinities 3, 1, 1 pick index 1.
        bestMatch = 10000
        bestpick = -1

        For memberIndex = 0 To m_members.Count - 1
            If m_members(memberIndex).CanWrestle(theWrestler, True, True, True) Then
                affinity = m_members(memberIndex).GetAffinityFor(theWrestler)
                If affinity < bestMatch Then
                    bestMatch = affinity
                    bestpick = memberIndex
                End If
            End If
        Next

        tempBout = New Bout
        If bestpick <> -1 Then
            ' The wrestler is paired only with the lowest-affinity member that passed CanWrestle.
            tempBout.AddBout(theWrestler, m_members(bestpick), Nothing)
            foundMatch = True
        End If

        Return foundMatch
    End Function

    Public Function GetMember(ByVal num As Integer) As Wrestler
        Return m_members(num)
    End Function

    ''' <summary>
    ''' Expects First, Last, Weight, Birthday, Experience, Skill; the wrestler is added only if
    ''' every range check passes.
    ''' </summary>
    Public Sub AddNewMember(ByVal parts As String())
        Try
            If parts.Length < 6 Then Throw New Exception("Not enough values supplied")
            Dim newWrestler As Wrestler = New Wrestler(parts(0), parts(1))
            newWrestler.Weight = parts(2)
            newWrestler.Birthday = parts(3)
            newWrestler.Experience = CInt(parts(4))
            newWrestler.Skill = CInt(parts(5))
            ' Accepted ranges: weight 10 to 400, age 3 to 25, experience 0 to 10, skill 0 to 5,
            ' all inclusive.
            If newWrestler.Weight < 10 Or newWrestler.Weight > 400 Then Throw New Exception("Invalid Weight value: " + parts(2))
            If newWrestler.Age < 3 Or newWrestler.Age > 25 Then Throw New Exception("Invalid Birthday: " + parts(3))
            If newWrestler.Experience < 0 Or newWrestler.Experience > 10 Then Throw New Exception("Invalid Experience value: " + parts(4))
            If newWrestler.Skill < 0 Or newWrestler.Skill > 5 Then Throw New Exception("Invalid Skill value: " + parts(5))
            AddMember(newWrestler)
        Catch ex As Exception
            ' Any failure, including a short row or a failed conversion, is rethrown with the row
            ' echoed, so {"Ann","Lee","5"} gives 'Ann, Lee, 5, ' followed by a new line and "Not
            ' enough values supplied".
            Dim msg As String = "'"
            For Each part As String In parts
                msg = msg + part + ", "
            Next
            msg = msg + "'" + vbCrLf + ex.Message
            Throw New Exception(msg)
        End Try
    End Sub

    Private Sub Import()
        Using myReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(TeamFileName)
            myReader.TextFieldType = FileIO.FieldType.Delimited
            myReader.SetDelimiters(",")
            myReader.TrimWhiteSpace = True
            ' Lines that start with an apostrophe are skipped as comments.
            myReader.CommentTokens = {"'"}
            Dim currentRow As String()
            While Not myReader.EndOfData
                Try
                    currentRow = myReader.ReadFields()
                    AddNewMember(currentRow)
                Catch ex As Exception
                    ' LineNumber has already moved past the row just read, hence the minus one. OK
                    ' skips the row and keeps reading; Cancel stops the import, and rows added
                    ' before it stay on the team.
                    Dim result As Object = MessageBox.Show("File : " + TeamFileName + vbCrLf + vbCrLf + "Line " + Str(myReader.LineNumber - 1) + ": " + ex.Message + vbCrLf + vbCrLf + "Wrestler will be skipped." + vbCrLf + vbCrLf + "Format must be 'First, Last, Weight, Birthday, Experience, Skill'", "Error in Roster File", MessageBoxButtons.OKCancel)
                    If result = DialogResult.Cancel Then Throw New Exception("Invalid Roster File: " + TeamFileName)
                End Try
            End While
        End Using
    End Sub

    Public Sub ImportRoster()
        ' The roster is cleared before the file check, so a missing file leaves the team empty.
        ' The members' bouts leave the mats and their opponents with them.
        m_members.ForEach(Sub(w) w.RemoveAllMatches())
        m_members.Clear()
        If Not IO.File.Exists(TeamFileName) Then
            MessageBox.Show("Cannot open team file " + TeamFileName, "Missing file", MessageBoxButtons.OK)
            Return
        End If
        Try
            Import()
        Catch ex As Exception
            ' A Cancel from Import ends up here as a message instead of an exception reaching the
            ' caller.
            MessageBox.Show(ex.Message, "Roster File Error", MessageBoxButtons.OK)
        End Try
    End Sub

    Public Function GetIndexOf(ByVal w As Wrestler) As Integer
        Return m_members.IndexOf(w)
    End Function

    ''' <summary>
    ''' Overwrites the file with one row per member in the column order Import reads; names are
    ''' quoted, and the birthday uses the current culture's short date. Errors are shown, not
    ''' thrown.
    ''' </summary>
    Public Sub WriteRoster()
        Dim textline As String
        Dim member As Wrestler
        Try
            Using writer As New IO.StreamWriter(TeamFileName)
                For Each member In m_members
                    textline = "" + ControlChars.Quote + member.FirstName + ControlChars.Quote + "," + _
                        ControlChars.Quote + member.LastName + ControlChars.Quote + "," + _
                        member.Weight.ToString + "," + _
                        member.Birthday.ToShortDateString + "," + _
                        member.Experience.ToString + "," + _
                        member.Skill.ToString
                    writer.Write(textline)
                    writer.WriteLine()  ' write the newline
                Next
            End Using
        Catch ex As Exception
            MsgBox("Error writing roster file: " + vbCrLf + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Linear search over the global teams list; returns Nothing when no team has the id.
    ''' </summary>
    Public Shared Function FindById(teamid As Integer) As Team
        ' given a teamd id, find the team
        For Each t In teams
            If t.TeamId = teamid Then Return t
        Next
        Return Nothing
    End Function

    Public Sub AddXML(root As XElement)
        ' intended to be recursive
        Dim myteam = _
         <Team ID=<%= m_teamid %> File=<%= TeamFileName %> Name=<%= TeamName %> Symbol=<%= TeamSymbol %> Color=<%= TeamColor.ToArgb.ToString() %>/>
        For Each w In Members
            w.AddXML(myteam)
        Next
        root.Add(myteam)
    End Sub

    Public Sub ReadFromXML(root As XElement)
        Dim w As Wrestler
        ' Replaces the id assigned in New with the saved one, and moves the counter past it so
        ' later teams get ids of their own. Wrestlers are appended to any existing members.
        m_teamid = CInt(root.Attribute("ID").Value)
        ' With the counter at 2 and a saved ID of 5, the counter becomes 6.
        If m_teamid >= s_highestTeamId Then s_highestTeamId = m_teamid + 1
        TeamFileName = root.Attribute("File").Value
        TeamName = root.Attribute("Name").Value
        TeamSymbol = root.Attribute("Symbol").Value
        TeamColor = Color.FromArgb(CInt(root.Attribute("Color").Value))
        For Each x In root.Elements("Wrestler")
            w = New Wrestler
            w.ReadFromXML(x)
            ' Going through AddMember sets each loaded wrestler's MyTeam to this team.
            AddMember(w)
        Next
    End Sub

End Class
