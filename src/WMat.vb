' Models one mat as an ordered list of bouts, with an age range, an experience range, a color and
' a lock flag. Bouts join through AddBout, which also points the bout's OnMat back at this mat, or
' through ReadFromXML. CanHold decides whether a bout fits the mat's ranges and reports by how
' much it missed. RandomizeMat shuffles the order, and OptimizeMatOrder moves bouts for which
' BoutOverlaps is true, but not on a locked mat. GetBoutNumber turns a bout's list position into a
' printed number, and AddXML and ReadFromXML save and restore the mat.
Imports System.Xml.Linq
Imports Pairings.Wrestling
Class WMat
    Dim m_matNumber As Integer
    Dim m_matches As New List(Of Bout)
    Dim m_minExperience As Double
    Dim m_maxExperience As Double
    Dim m_minAge As Double
    Dim m_maxAge As Double
    Dim m_color As Color
    Dim m_isLocked As Boolean

    Property MatNumber() As Integer
        Get
            MatNumber = m_matNumber
        End Get
        Set(ByVal value As Integer)
            m_matNumber = value
        End Set
    End Property
    Property Color() As Color
        Get
            Color = m_color
        End Get
        Set(ByVal value As Color)
            m_color = value
        End Set
    End Property
    Property MinExperience() As Double
        Get
            MinExperience = m_minExperience
        End Get
        Set(ByVal value As Double)
            m_minExperience = value
        End Set
    End Property
    Property MaxExperience() As Double
        Get
            MaxExperience = m_maxExperience
        End Get
        Set(ByVal value As Double)
            m_maxExperience = value
        End Set
    End Property
    Property MinAge() As Double
        Get
            MinAge = m_minAge
        End Get
        Set(ByVal value As Double)
            m_minAge = value
        End Set
    End Property
    Property MaxAge() As Double
        Get
            MaxAge = m_maxAge
        End Get
        Set(ByVal value As Double)
            m_maxAge = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list, not a copy. RandomizeMat swaps in a new list, so a reference taken
    ''' before a shuffle stops tracking the mat.
    ''' </summary>
    ReadOnly Property Bouts() As List(Of Bout)
        Get
            Bouts = m_matches
        End Get
    End Property

    Sub New(ByVal matnum As Integer)
        m_matNumber = matnum
        m_isLocked = False
    End Sub

    ReadOnly Property Count() As Integer
        Get
            Count = m_matches.Count
        End Get
    End Property


    ReadOnly Property IsLocked() As Boolean
        Get
            IsLocked = m_isLocked
        End Get
    End Property
    ReadOnly Property MatName() As String
        Get
            MatName = "Mat " & MatNumber.ToString()
        End Get
    End Property
    ''' <summary>
    ''' Gives, for example, "Mat 3(*Locked*)" when mat 3 is locked, and "Mat 3" otherwise.
    ''' </summary>
    ReadOnly Property MatNameColHeading() As String
        Get
            Dim s As String = MatName()

            If IsLocked Then
                s += "(*Locked*)"
            End If
            MatNameColHeading = s
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing instead of throwing when n is at or past the end of the list.
    ''' </summary>
    Function GetBout(ByRef n As Integer) As Bout

        If n < m_matches.Count Then
            GetBout = m_matches(n)
        Else
            GetBout = Nothing
        End If
    End Function
    ''' <summary>
    ''' With the default of -1, or any position at or past the end, the bout is appended; otherwise
    ''' it is inserted at that index and later bouts shift down.
    ''' </summary>
    Sub AddBout(ByRef b As Bout, Optional ByRef before As Short = -1)
        b.OnMat = Me
        If before = -1 Or before >= m_matches.Count Then
            m_matches.Add(b)
        Else
            m_matches.Insert(before, b)
        End If
    End Sub
    Sub RandomizeMat()
        Dim newMat As New List(Of Bout)
        While m_matches.Count > 0
            ' Rnd lies in [0,1), so the index covers 0 to Count-1. For example, with 3 bouts left
            ' and Rnd of 0.7, index 2 is taken.
            Dim n As Short = CShort(Int(m_matches.Count * Rnd()))
            Dim b As Bout = m_matches(n)
            m_matches.RemoveAt(n)
            newMat.Add(b)
        End While
        m_matches = newMat
    End Sub
    Sub ToggleLock()
        m_isLocked = Not IsLocked
    End Sub
    Sub RemoveBout(ByRef theBout As Bout)
        m_matches.Remove(theBout)
    End Sub
    ''' <summary>
    ''' Example: on mat 2, index 5 gives 205. Index 103 with 4 meet mats gives mat 6 and 3, so 603.
    ''' </summary>
    Function GetBoutNumber(ByRef b As Bout) As Integer
        GetBoutNumber = m_matches.IndexOf(b)
        Dim matNum As Integer = MatNumber()

        If GetBoutNumber >= 100 Then
            matNum += MeetMats.Count
            GetBoutNumber -= 100
        End If
        GetBoutNumber += matNum * 100
    End Function
    Function CanHold(ByRef b As Bout, ByRef missedBy As Double) As Boolean

        missedBy = 0

        ' Under the home team rule, once one of the home wrestler's bouts is on a mat, only the mat
        ' of the first such bout can hold the bout and the ranges are not checked.
        If My.Settings.HomeTeamMatRule Then
            Dim w As Wrestler = b.HomeWrestler

            If w IsNot Nothing Then
                Dim placed As Bout = w.Bouts.Find(Function(hb) hb.OnMat IsNot Nothing)
                If placed IsNot Nothing Then
                    CanHold = (Me Is placed.OnMat)

                    Exit Function
                End If
            End If
        End If
        ' Only Wrestler1 is tested, and both bounds of each range are inclusive.
        If Not ((b.Wrestler1.Experience >= m_minExperience And b.Wrestler1.Experience <= m_maxExperience) And (b.Wrestler1.Age >= m_minAge And b.Wrestler1.Age <= m_maxAge)) Then

            ' missedBy adds the age distance to 1.4 times the experience distance. For example,
            ' age 12 against a maximum of 10 and experience 1 under the minimum gives 2 + 1.4 =
            ' 3.4.
            If b.Wrestler1.Age > m_maxAge Then
                missedBy = b.Wrestler1.Age - m_maxAge
            ElseIf b.Wrestler1.Age < m_minAge Then
                missedBy = m_minAge - b.Wrestler1.Age
            End If
            If b.Wrestler1.Experience > m_maxExperience Then
                missedBy += (b.Wrestler1.Experience - m_maxExperience) * 1.4
            ElseIf b.Wrestler1.Experience < m_minExperience Then
                missedBy += (m_minExperience - b.Wrestler1.Experience) * 1.4
            End If
            CanHold = False
        Else
            CanHold = True
        End If

    End Function
    ''' <summary>
    ''' Runs at most Count passes and stops after the first pass that moves nothing. The result
    ''' tells whether the last pass moved a bout, and it is False when the mat is locked.
    ''' </summary>
    Function OptimizeMatOrder() As Boolean
        If IsLocked Then
            Exit Function
        End If

        Dim improved As Boolean = False
        Dim bn As Short
        Dim newSpot As Integer

        For n As Short = 0 To m_matches.Count - 1
            improved = False
            For bn = 0 To m_matches.Count - 2
                Dim b As Bout = m_matches(bn)

                ' Removing and then reinserting keeps Count unchanged, so the fixed loop bound
                ' still holds. The bout lands at a random spot, which may be the same one.
                If BoutOverlaps(b, bn) Then
                    m_matches.RemoveAt(bn)
                    newSpot = CInt(Int(m_matches.Count * Rnd()))
                    m_matches.Insert(newSpot, b)
                    improved = True
                End If
            Next
            ' The backward scan moves at most one overlapping bout per pass, and never tests index
            ' 0.
            bn = m_matches.Count - 1
            While bn >= 1
                Dim b As Bout = m_matches(bn)

                If BoutOverlaps(b, bn) Then
                    m_matches.RemoveAt(bn)
                    newSpot = CInt(Int(m_matches.Count * Rnd()))
                    m_matches.Insert(newSpot, b)
                    improved = True

                    Exit While
                End If
                bn -= 1
            End While
            If Not improved Then
                Exit For
            End If
        Next
        Return improved
    End Function
    Sub AddXML(ByVal root As XElement)

        ' Each bout appends its own child element under this Mat element before the mat is
        ' attached to root.
        Dim mat As XElement = <Mat Number=<%= m_matNumber %>/>
        For Each b As Bout In Bouts
            b.AddXML(mat)
        Next

        root.Add(mat)
    End Sub
    Sub ReadFromXML(ByVal root As XElement)
        ' Bouts already on the mat are not cleared. Each Bout element is handed to a new Bout
        ' together with this mat.
        m_matNumber = CInt(root.Attribute("Number").Value)

        For Each boutElement As XElement In root.Elements("Bout")
            Dim b As New Bout
            b.ReadFromXML(Me, boutElement)
        Next

    End Sub
End Class
