''' <summary>
''' Holds one competitor's name, weight, birthday-derived age, experience and skill, and its
''' property setters trim or range-check values and throw on bad input. GetAffinityFor turns the
''' differences between two wrestlers into a weighted score, where lower means a closer match.
''' CanWrestle decides whether a pairing is allowed from attendance, the per-meet bout cap in
''' settings, any existing pairing and optional weight, age and first-year rules. The wrestler keeps
''' its own list of Bout objects, fed through AddMatch and emptied through RemoveMatch or
''' RemoveAllMatches. AddXML and ReadFromXML save and restore its state as attributes of one XML
''' element.
''' </summary>
Friend Class Wrestler
    ''' <summary>
    ''' This is the allowed weight gap as a percent of the lighter weight.
    ''' </summary>
    Private Const maxWeightPct As Double = 10.0
    Private m_firstName As String
    Private m_lastName As String
    Private m_weight As Double
    Private m_age As Double
    Private m_birthday As Date
    Private m_experience As Integer
    Private m_skill As Integer
    ''' <summary>
    ''' Both constructors leave this Nothing, so it must be assigned from outside before anything
    ''' reads its team.
    ''' </summary>
    Public MyTeam As Team
    Private m_attending As Boolean
    Private m_leaveEarly As Boolean
    Private m_arriveLate As Boolean
    ''' <summary>
    ''' This is created with the object, so it is never Nothing, and NumberOfBouts simply counts it.
    ''' </summary>
    Private m_myBouts As New List(Of Bout)

    Public Property FirstName() As String
        Get
            Return m_firstName
        End Get

        Set(ByVal value As String)
            ' The value is trimmed before the blank check, so "   " becomes "" and is rejected
            ' like an empty name.
            value = Trim(value)
            If value = "" Then
                Throw New Exception("First Name cannot be blank")
            End If
            m_firstName = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return m_lastName
        End Get

        Set(ByVal value As String)
            value = Trim(value)
            If value = "" Then
                Throw New Exception("Last Name cannot be blank")
            End If
            m_lastName = value
        End Set
    End Property

    Public ReadOnly Property FullName() As String
        Get
            Return FirstName + " " + LastName
        End Get
    End Property

    Public ReadOnly Property BriefName() As String
        Get
            ' This uses the first letter of the first name, so "Sam" and "Lee" give "S Lee"; an
            ' empty first name gives " Lee".
            Return Left(FirstName, 1) + " " + LastName
        End Get
    End Property

    Public Property Weight() As Double
        Get
            Return m_weight
        End Get

        Set(ByVal value As Double)
            ' Both constructors set m_weight to 0 directly, so IsValidWeight stays False until a
            ' weight between 20 and 300 is assigned here.
            If Not ValidateWeight(value) Then
                Throw New Exception("Invalid Weight value")
            End If
            m_weight = value
        End Set
    End Property

    Public ReadOnly Property Age() As Double
        Get
            Return m_age
        End Get
    End Property

    Public Property Birthday() As Date
        Get
            Return m_birthday
        End Get
        Set(ByVal value As Date)
            m_birthday = value
            ' DateDiff counts month boundaries crossed, and the result is divided by 12 to give
            ' years.
            m_age = DateDiff(DateInterval.Month, m_birthday, Now()) / 12.0
            ' CLng rounds the age to hundredths, and integer division by 10 then drops the last
            ' digit. For example, 125 months gives 10.4166, which becomes 1042, then 104, then
            ' 10.4.
            m_age = (CLng(m_age * 100.0) \ 10.0) / 10.0
            ' The new birthday and age are already stored when this throws.
            If Not ValidateAge(m_age) Then
                Throw New Exception("Invalid Birthday")
            End If
        End Set
    End Property

    Public Property Experience() As Integer
        Get
            Return m_experience
        End Get

        Set(ByVal value As Integer)
            If Not ValidateExperience(value) Then
                Throw New Exception("Invalid Experience value")
            End If
            m_experience = value
        End Set
    End Property

    Public Property Skill() As Integer
        Get
            Return m_skill
        End Get

        Set(ByVal value As Integer)

            If Not ValidateSkill(value) Then
                Throw New Exception("Invalid Skill value")
            End If

            m_skill = value
        End Set
    End Property

    Public Property Attending() As Boolean
        Get
            Return m_attending
        End Get

        Set(ByVal value As Boolean)
            ' Confirmation is asked only when a wrestler who has bouts goes from attending to not
            ' attending. "No" leaves the flag unchanged, while "Yes" drops every bout before the
            ' flag is cleared.
            If Not value And m_attending And NumberOfBouts() <> 0 Then
                If MsgBox(FullName + " currently has " + NumberOfBouts().ToString() _
                            + " bouts scheduled. Are you sure you want to remove him?", _
                            MsgBoxStyle.YesNo, "Set Not Attending?") <> MsgBoxResult.Yes Then
                    Return
                Else
                    RemoveAllMatches()
                End If
            End If
            m_attending = value
        End Set
    End Property

    Public Property LeaveEarly() As Boolean
        Get
            Return m_leaveEarly
        End Get
        Set(ByVal value As Boolean)
            m_leaveEarly = value
        End Set
    End Property

    Public Property ArriveLate() As Boolean
        Get
            Return m_arriveLate
        End Get
        Set(ByVal value As Boolean)
            m_arriveLate = value
        End Set
    End Property

    Private Function ValidateWeight(ByVal weight As Double) As Boolean
        ' Both bounds are exclusive, so 20 and 300 themselves are rejected.
        Return (weight > 20.0 And weight < 300.0)
    End Function

    Public ReadOnly Property IsValidWeight() As Boolean
        Get
            Return ValidateWeight(m_weight)
        End Get
    End Property

    Private Function ValidateAge(ByVal age As Double) As Boolean
        ' Age must lie strictly between 2 and 25 years.
        Return (age > 2 And age < 25)
    End Function

    Public ReadOnly Property IsValidAge() As Boolean
        Get
            Return ValidateAge(m_age)
        End Get
    End Property

    Private Function ValidateSkill(ByVal skill As Integer) As Boolean
        ' Skill runs from 0 through 5.
        Return (skill >= 0 And skill < 6)
    End Function

    Public ReadOnly Property IsValidSkill() As Boolean
        Get
            Return ValidateSkill(m_skill)
        End Get
    End Property

    Private Function ValidateExperience(ByVal exp As Integer) As Boolean
        ' Experience runs from 0 through 14.
        Return (exp >= 0 And exp < 15)
    End Function

    Public ReadOnly Property IsValidExperience() As Boolean
        Get
            Return ValidateExperience(m_experience)
        End Get
    End Property

    Public ReadOnly Property IsValid() As Boolean
        Get
            ' Skill and experience are not part of this check; they are only range-checked in
            ' their setters.
            Return IsValidAge And IsValidWeight And _
                    m_firstName <> "" And m_lastName <> ""
        End Get
    End Property

    ''' <summary>
    ''' This returns the live list rather than a copy, so callers that change it bypass AddMatch and
    ''' RemoveMatch.
    ''' </summary>
    Public ReadOnly Property Bouts() As List(Of Bout)
        Get
            Return m_myBouts
        End Get
    End Property


    ''' <summary>
    ''' The names are stored without trimming or blank checks, and age stays 0, so IsValidAge is
    ''' False until Birthday is set.
    ''' </summary>
    Public Sub New(ByVal firstname As String, ByVal lastname As String)
        m_firstName = firstname
        m_lastName = lastname
        m_arriveLate = False
        m_experience = 0
        m_skill = 2
        m_weight = 0.0
        m_attending = True
        m_leaveEarly = False
        m_age = 0.0
        MyTeam = Nothing
    End Sub
    ''' <summary>
    ''' Assigning through the Birthday setter computes an age of 10.0 from 120 months, which passes
    ''' ValidateAge.
    ''' </summary>
    Public Sub New()
        m_firstName = ""
        m_lastName = ""
        Birthday = Today.AddYears(-10)
        m_experience = 0
        m_skill = 0
        m_weight = 0.0
        m_arriveLate = False
        m_attending = True
        m_leaveEarly = False
        MyTeam = Nothing
    End Sub

    Public Function NumberOfBouts() As Int16
        Return m_myBouts.Count
    End Function

    ''' <summary>
    ''' This returns the first bout for which HasThisGuy is true, or Nothing when none matches.
    ''' </summary>
    Public Function FindBout(ByVal otherguy As Wrestler) As Bout

        'Check each bout to see if he is wrestling the other guy
        For Each theBout As Bout In m_myBouts
            If theBout.HasThisGuy(otherguy) Then
                Return theBout
            End If
        Next

        Return Nothing
    End Function

    Private Function min(ByVal first As Double, ByVal secondVal As Double) As Double
        If first > secondVal Then
            Return secondVal
        Else
            Return first
        End If
    End Function

    ''' <summary>
    ''' The weight gap is scaled so that a gap equal to 10% of the lighter weight scores WeightVal.
    ''' For example, 100 against 115 gives a weightNum of 10, so the weight term is 1.5 times
    ''' WeightVal. Age, experience and skill differences are then added, each weighted by its own
    ''' setting, and the total is rounded to a Short.
    ''' </summary>
    Public Function GetAffinityFor(ByVal OtherGuy As Wrestler) As Int16
        'Axis Representation

        ' Age - one unit per year of age diff
        ' Percentages - expressed as 0-10 to represent percents 0% to 100%
        ' x axis -- weight -- is percent difference in weights based on smaller
        '                       wrestler  ie: m, 40 vs m, 60 = 50% -> val = 5
        ' y axis - Age -- diff == one = one
        ' z axis - Experience -- diff == one = one
        ' skill axis - 0-5 difference 1=1
        Dim aff As Double
        Dim weightNum As Double

        weightNum = min(m_weight, OtherGuy.m_weight) * (maxWeightPct / 100.0)

        ' A zero lighter weight would make the divisor zero, so a flat WeightVal is used instead.
        If (weightNum = 0.0) Then
            aff = My.Settings.WeightVal
        Else
            aff = Math.Abs(m_weight - OtherGuy.m_weight) * (My.Settings.WeightVal / weightNum)
        End If

        aff = aff + Math.Abs((m_age - OtherGuy.m_age) * My.Settings.AgeVal)
        aff = aff + Math.Abs((m_experience - OtherGuy.m_experience) * My.Settings.ExpVal)
        aff = aff + Math.Abs((m_skill - OtherGuy.m_skill) * My.Settings.SkillVal)
        Return CShort(Math.Abs(aff))
    End Function

    Public Function CanWrestle(ByVal OtherGuy As Wrestler, ByVal enforceWeight As Boolean, _
                               ByVal enforceAge As Boolean, ByVal firstYearOnly As Boolean) As Boolean
        CanWrestle = False

        If Not Attending() Or Not OtherGuy.Attending() Then
            Return False 'at least one is not attending
        End If

        If Me.NumberOfBouts >= My.Settings.MaxBoutsPerMeet Then
            Return False ' I already have enough
        End If

        If OtherGuy.NumberOfBouts >= My.Settings.MaxBoutsPerMeet Then
            Return False ' He already has enough
        End If

        ' This check comes after the bout caps, so a wrestler who is full is turned away before
        ' the self-pairing check.
        If OtherGuy Is Me Then
            Return False 'Don't wrestle myself
        End If

        'If we're already matched then return false
        For Each thebout As Bout In m_myBouts
            If thebout.Wrestler1 Is OtherGuy Or thebout.Wrestler2 Is OtherGuy Then
                Return False
            End If
        Next

        If enforceWeight Then
            Dim weightNum As Double

            ' The allowed gap is 10% of the lighter weight plus one. For example, 80 and 89 give
            ' an allowance of 9, so that pair passes, but 80 and 89.5 are rejected.
            weightNum = min(m_weight, OtherGuy.m_weight) * (maxWeightPct / 100.0) + 1   'offset by 1 extra lb.
            If weightNum < Math.Abs(m_weight - OtherGuy.m_weight) Then
                Return False 'enforcing weight but they are too different
            End If
        End If

        If enforceAge Then
            ' Ages are held in tenths of a year, so the AgeDiff setting is compared against gaps
            ' such as 1.3.
            If Math.Abs(m_age - OtherGuy.m_age) > My.Settings.AgeDiff Then
                Return False
            End If
        End If

        If firstYearOnly Then
            ' A wrestler with zero experience may only meet another with zero experience, while
            ' any two experienced wrestlers pass.
            If (m_experience = 0 And OtherGuy.m_experience <> 0) Or _
                (OtherGuy.m_experience = 0 And m_experience <> 0) Then
                Return False 'One guy is only first year but the other is not
            End If
        End If

        Return True
    End Function

    Public Sub AddMatch(ByVal thisbout As Bout)
        m_myBouts.Add(thisbout)

    End Sub

    Public Sub RemoveAllMatches()
        ' Bouts are removed from a copy, so the loop never enumerates m_myBouts while they are
        ' removed. Clear then empties the list whatever Remove did.
        Dim boutlist As New List(Of Bout)() 'create to avoid foreach on container

        For Each thebout As Bout In m_myBouts
            boutlist.Add(thebout)
        Next

        For Each thebout As Bout In boutlist
            thebout.Remove()
        Next
        m_myBouts.Clear()
    End Sub

    Public Sub RemoveMatch(ByVal thisbout As Bout)
        ' List.Remove drops only the first matching entry and does nothing if the bout is absent.
        m_myBouts.Remove(thisbout)
    End Sub

    Public ReadOnly Property BackgroundColor() As Color
        Get
            ' Arriving late takes precedence when both flags are set.
            If m_arriveLate Then
                Return Color.LightSalmon
            ElseIf m_leaveEarly Then
                Return Color.SpringGreen
            Else
                Return Color.White
            End If
        End Get
    End Property


    Public Sub AddXML(ByVal root As Xml.Linq.XElement)
        Dim wrestlerElement As Xml.Linq.XElement

        ' The birthday is written with the current culture's short date format, and ReadFromXML
        ' converts it back the same way.
        wrestlerElement = <Wrestler First=<%= Me.FirstName %> Last=<%= Me.LastName %> Weight=<%= Me.Weight %>
                              Birthday=<%= Me.Birthday.ToShortDateString %>
                              Exp=<%= Me.Experience %>
                              Skill=<%= Me.Skill %>
                              Attending=<%= Me.Attending %>
                              Early=<%= Me.LeaveEarly %>
                              Late=<%= Me.ArriveLate %>>
                          </Wrestler>

        root.Add(wrestlerElement)
    End Sub

    Public Sub ReadFromXML(ByVal root As Xml.Linq.XElement)
        ' Every value goes through its property setter, so it is trimmed, range-checked or
        ' converted, and a bad value throws. A missing attribute makes Attribute return Nothing,
        ' so reading .Value throws. Setting Birthday recomputes the age from today's date.
        Me.FirstName = root.Attribute("First").Value
        Me.LastName = root.Attribute("Last").Value
        Me.Weight = root.Attribute("Weight").Value
        Me.Birthday = root.Attribute("Birthday").Value

        Me.Experience = root.Attribute("Exp").Value
        Me.Skill = root.Attribute("Skill").Value
        Me.Attending = root.Attribute("Attending").Value
        Me.LeaveEarly = root.Attribute("Early").Value
        Me.ArriveLate = root.Attribute("Late").Value
    End Sub
End Class
