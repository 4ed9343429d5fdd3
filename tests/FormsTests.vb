''' <summary>
''' Builds each form once and disposes it, failing if a constructor cannot load its designer
''' resources.
''' </summary>
Public Class FormsTests
    <Fact>
    Public Sub EveryFormConstructsWithItsResources()
        Dim forms As Windows.Forms.Form() = {New MainForm(), New TeamForm(), New NewMeetForm(), New SetupForm(),
                               New MeetSetup(), New EditRosterForm(), New EditWrestlerForm(), New frmAbout()}
        For Each f In forms
            f.Dispose()
        Next
    End Sub
End Class
