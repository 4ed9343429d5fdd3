' Lets the user edit one wrestler or add several in a row to its team, copying each control's
' value into the wrestler as the control loses focus. Setup must run before Load, because both
' read m_wrestler. Load fills the experience and skill lists, then OnLoaded copies the wrestler
' into the controls. Each Validated handler writes its value back and ignores any exception, and
' most then call ValidateWrestler, which colours the labels and enables the done button. In add
' mode the done button gives the wrestler to its team and starts a fresh one.
Option Strict On
Option Explicit On

Imports System.ComponentModel

Friend Class EditWrestlerForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the wrestler shown in the controls. In add mode it is replaced after each successful
    ''' add.
    ''' </summary>
    Dim m_wrestler As Wrestler
    ''' <summary>
    ''' True closes the form on Done. False keeps the form open to add more wrestlers.
    ''' </summary>
    Dim m_isEditOnly As Boolean

    Sub Setup(ByRef w As Wrestler, title As String, ByVal isEditOnly As Boolean)
        m_wrestler = w
        m_isEditOnly = isEditOnly
        If (Not isEditOnly) Then
            DoneButton.Text = "Add Wrestler"
        Else
            DoneButton.Text = "Done"
        End If
        ' Colours the labels now, so the form opens already marking missing fields.
        ValidateWrestler()
        Me.Text = title
    End Sub

    Private Sub ValidateWrestler()
        If m_wrestler.FirstName = "" Then
            FirstNameLabel.ForeColor = Color.Red
        Else
            FirstNameLabel.ForeColor = Color.Black
        End If
        If m_wrestler.LastName = "" Then
            LastNameLabel.ForeColor = Color.Red
        Else
            LastNameLabel.ForeColor = Color.Black
        End If
        If Not m_wrestler.IsValidWeight Then
            WeightLabel.ForeColor = Color.Red
        Else
            WeightLabel.ForeColor = Color.Black
        End If
        If Not m_wrestler.IsValidAge Then
            BirthdayLabel.ForeColor = Color.Red
        Else
            BirthdayLabel.ForeColor = Color.Black
        End If

        ' The button is enabled only when the wrestler is valid, which in add mode also blocks an
        ' incomplete add.
        DoneButton.Enabled = m_wrestler.IsValid
    End Sub

    ''' <summary>
    ''' Weight is shown only when the whole wrestler is valid, so a new or partly filled one starts
    ''' with an empty weight. The birthday shown is the wrestler's own.
    ''' </summary>
    Private Sub OnLoaded()
        FirstName.Text = m_wrestler.FirstName
        LastName.Text = m_wrestler.LastName
        If m_wrestler.IsValid Then
            weight.Text = CStr(m_wrestler.Weight)
        Else
            weight.Text = ""
        End If
        BirthdayPicker.Value = m_wrestler.Birthday
        ' These indexes must lie within the lists filled in Load (0 to 14 and 0 to 4), or setting
        ' SelectedIndex throws. The skill list starts at "1", so skill 0 shows as 1 and is stored
        ' as shown.
        experience.SelectedIndex = m_wrestler.Experience
        skill.SelectedIndex = Math.Max(m_wrestler.Skill - 1, 0)
        m_wrestler.Skill = skill.SelectedIndex + 1
        ValidateWrestler()
    End Sub

    ''' <summary>
    ''' The lists must be filled before OnLoaded runs, because OnLoaded selects indexes inside them.
    ''' </summary>
    Private Sub EditWrestlerForm_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        experience.Items.Add("0")
        experience.Items.Add("1")
        experience.Items.Add("2")
        experience.Items.Add("3")
        experience.Items.Add("4")
        experience.Items.Add("5")
        experience.Items.Add("6")
        experience.Items.Add("7")
        experience.Items.Add("8")
        experience.Items.Add("9")
        experience.Items.Add("10")
        experience.Items.Add("11")
        experience.Items.Add("12")
        experience.Items.Add("13")
        experience.Items.Add("14")

        skill.Items.Add("1")
        skill.Items.Add("2")
        skill.Items.Add("3")
        skill.Items.Add("4")
        skill.Items.Add("5")

        ' Shows only the date part of the birthday.
        BirthdayPicker.Format = DateTimePickerFormat.Short

        OnLoaded()
    End Sub

    Private Sub weight_Validated(ByVal eventSender As Object, ByVal e As System.EventArgs) Handles weight.Validated
        Try
            ' CDbl throws on text that is not a number, including an empty box, so "abc" goes
            ' straight to the handler below.
            m_wrestler.Weight = CDbl(weight.Text)
        Catch ex As Exception
            ' A weight that cannot be read or that the wrestler refuses is not stored, and the box
            ' shows the weight the wrestler holds: empty while it has no valid one.
            weight.Text = If(m_wrestler.IsValidWeight, CStr(m_wrestler.Weight), "")
        End Try
        ValidateWrestler()
    End Sub

    ''' <summary>
    ''' Text that is not a number cancels validation and keeps focus in the box. A number outside 0
    ''' to 14 passes but leaves the old selection, which Validated then stores. CInt rounds, so
    ''' "7.6" selects 8.
    ''' </summary>
    Private Sub experience_Validating(ByVal eventSender As Object, ByVal eventArgs As CancelEventArgs) Handles experience.Validating
        Try
            Dim x As Double = CDbl(experience.Text)
            If x >= 0 And x <= 14 Then
                experience.SelectedIndex = CInt(x)
            End If
        Catch ex As Exception
            eventArgs.Cancel = True
        End Try
    End Sub

    Private Sub skill_Validating(ByVal eventSender As Object, ByVal eventArgs As CancelEventArgs) Handles skill.Validating
        Try
            Dim x As Double = CDbl(skill.Text)
            ' Item n sits at index n - 1: typing "4" selects index 3, and skill_Validated stores 4
            ' again. Out-of-range numbers keep the old selection, as with experience.
            If x >= 1 And x <= 5 Then
                skill.SelectedIndex = CInt(x - 1)
            End If
        Catch ex As Exception
            eventArgs.Cancel = True
        End Try
    End Sub

    Private Sub experience_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles experience.Validated
        Try
            ' Each experience item's text equals its index, so the index is the value.
            m_wrestler.Experience = experience.SelectedIndex
        Catch ex As Exception
        End Try
    End Sub
    Private Sub skill_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles skill.Validated
        Try
            m_wrestler.Skill = skill.SelectedIndex + 1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The handlers from here on write one field and then recolour the labels, so each label
    ''' reflects the wrestler as soon as its control loses focus.
    ''' </summary>
    Private Sub Birthday_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles BirthdayPicker.Validated
        Try
            m_wrestler.Birthday = BirthdayPicker.Value
        Catch ex As Exception
        End Try
        ValidateWrestler()
    End Sub
    Private Sub LastName_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastName.Validated
        Try
            m_wrestler.LastName = LastName.Text
        Catch ex As Exception
        End Try
        ValidateWrestler()
    End Sub
    Private Sub FirstName_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstName.Validated
        Try
            m_wrestler.FirstName = FirstName.Text
        Catch ex As Exception
        End Try
        ValidateWrestler()
    End Sub

    Private Sub DoneButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoneButton.Click

        If (m_isEditOnly) Then
            Me.Close()
        ElseIf m_wrestler.IsValid Then
            ' A fresh wrestler of the same team replaces the added one so the next can be entered.
            m_wrestler.MyTeam.AddMember(m_wrestler)
            ' The new wrestler keeps the same team, so the next add goes to the same team, and
            ' OnLoaded clears the controls to match it.
            m_wrestler = New Wrestler With {.MyTeam = m_wrestler.MyTeam}
            OnLoaded()
        End If
    End Sub
    Private Sub DoCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoCancel.Click
    End Sub
End Class
