Public Class AddWrestlerTests
    <Fact>
    Public Sub AddDialogPutsTheWrestlerOnTheTeamWithWhatWasEntered()
        Dim t = NewTeam("HOM")
        Dim w As New Wrestler()
        w.MyTeam = t
        Using f As New EditWrestlerForm()
            f.Setup(w, "Add New Wrestler", False)
            f.Show()
            Assert.False(f.DoneButton.Enabled)
            f.FirstName.Text = "Cal"
            f.LastName.Text = "Day"
            f.weight.Text = "80"
            f.BirthdayPicker.Value = Today.AddYears(-10)
            f.experience.SelectedIndex = 3
            f.skill.SelectedIndex = 3
            f.ValidateChildren()
            f.DoneButton.PerformClick()
        End Using

        Assert.Equal(1, t.getCount())
        Dim added = t.GetMember(0)
        Assert.Equal("Cal Day", added.FullName)
        Assert.Equal(80.0, added.Weight)
        Assert.Equal(10.0, added.Age)
        Assert.Equal(3, added.Experience)
        Assert.Equal(4, added.Skill)
    End Sub
End Class
