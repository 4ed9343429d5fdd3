''' <summary>
''' Drives EditWrestlerForm as a user would, typing into its controls and calling ValidateChildren
''' so the typed values reach the wrestler before Done is clicked, then checks what lands on the
''' wrestler's team. Setup with False opens the dialog for adding, and the first test shows that
''' after one Done the same dialog can add a second wrestler. The second test shows that a refused
''' weight never reaches the team.
''' </summary>
Public Class AddWrestlerTests
    <Fact>
    Public Sub AddDialogPutsTheWrestlerOnTheTeamWithWhatWasEntered()
        Dim t = NewTeam("HOM")
        Dim w As New Wrestler()
        w.MyTeam = t
        Dim shownSkill As Integer
        Dim shownBirthday As Date
        Using f As New EditWrestlerForm()
            f.Setup(w, "Add New Wrestler", False)
            f.Show()
            ' With nothing entered yet, Done is expected to be disabled.
            Assert.False(f.DoneButton.Enabled)
            f.FirstName.Text = "Cal"
            f.LastName.Text = "Day"
            f.weight.Text = "80"
            ' A birthday exactly ten years back is expected to give an Age of 10.0.
            f.BirthdayPicker.Value = Today.AddYears(-10)
            f.experience.SelectedIndex = 3
            ' The same index 3 stores Experience 3 but Skill 4, so the two lists map their indexes
            ' to values differently.
            f.skill.SelectedIndex = 3
            f.ValidateChildren()
            f.DoneButton.PerformClick()

            ' The second wrestler in the same dialog leaves skill and birthday as shown, so they
            ' are never validated.
            f.skill.CausesValidation = False
            f.BirthdayPicker.CausesValidation = False
            f.FirstName.Text = "Eve"
            f.LastName.Text = "Fox"
            f.weight.Text = "66"
            ' The skill and birthday still shown after the first add are what the second wrestler
            ' must receive.
            shownSkill = CInt(f.skill.Text)
            shownBirthday = f.BirthdayPicker.Value.Date
            f.ValidateChildren()
            f.DoneButton.PerformClick()
        End Using

        Assert.Equal(2, t.getCount())
        Dim added = t.GetMember(0)
        Assert.Equal("Cal Day", added.FullName)
        Assert.Equal(80.0, added.Weight)
        Assert.Equal(10.0, added.Age)
        Assert.Equal(3, added.Experience)
        Assert.Equal(4, added.Skill)
        Dim second = t.GetMember(1)
        Assert.Equal("Eve Fox", second.FullName)
        Assert.Equal(66.0, second.Weight)
        Assert.Equal(shownSkill, second.Skill)
        Assert.Equal(shownBirthday, second.Birthday.Date)
    End Sub

    <Fact>
    Public Sub AWeightThatIsEmptyOrRefusedIsNotStoredAndTheDialogStaysOpen()
        Dim t = NewTeam("HOM")
        Using f As New EditWrestlerForm()
            f.Setup(New Wrestler With {.MyTeam = t}, "Add New Wrestler", False)
            f.Show()
            f.FirstName.Text = "Cal"
            f.LastName.Text = "Day"
            f.ValidateChildren()
            ' 7067 is refused, so the box is emptied, Done stays disabled, and clicking it adds
            ' nobody.
            f.weight.Text = "7067"
            f.ValidateChildren()
            Assert.True(f.Visible)
            Assert.Equal("", f.weight.Text)
            Assert.False(f.DoneButton.Enabled)
            f.DoneButton.PerformClick()
            Assert.Equal(0, t.getCount())

            ' A refused weight after a good one leaves the good one shown and stored.
            f.weight.Text = "70"
            f.ValidateChildren()
            ' 20 is below the weight range that WrestlerTests checks (20 throws, 20.5 is kept), so
            ' the box goes back to the last good value, 70.
            f.weight.Text = "20"
            f.ValidateChildren()
            Assert.Equal("70", f.weight.Text)
            f.DoneButton.PerformClick()
        End Using
        Assert.Equal(1, t.getCount())
        Assert.Equal(70.0, t.GetMember(0).Weight)
    End Sub
End Class
