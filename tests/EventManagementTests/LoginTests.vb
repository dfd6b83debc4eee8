Imports EventManagement.My

<Collection("Program")>
Public Class LoginTests
    ''' <summary>
    ''' This class does not inherit ProgramTest, so it keeps the shared fixture to reach the main
    ''' form.
    ''' </summary>
    Private ReadOnly oProgram As ProgramFixture

    Public Sub New(Program As ProgramFixture)
        oProgram = Program
    End Sub

    <Fact>
    Public Sub LoginKeepsTheConfirmedValuesAndConnects()
        ' The fixture confirmed the login dialog prefilled with the live values, and these
        ' settings show those confirmed values were kept as the current ones.
        Assert.Equal(ProgramFixture.Server, MySettings.Default.dbserver)
        Assert.Equal("EventManagement", MySettings.Default.dbdatabase)
        Assert.Equal(ProgramFixture.Username, MySettings.Default.dbusername)
        Assert.Equal(ProgramFixture.Password, MySettings.Default.dbpassword)
        ' The main form is visible and a list query succeeds, so the confirmed login connects.
        Assert.True(oProgram.Main.Visible)
        Assert.NotEmpty(New BizResponse().GetList(False, False).Rows)
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheServerMessageAndTheDialogStaysUntilCancel()
        Dim oMessage As MessageCatcher = Nothing
        Dim bStayed As Boolean
        ' Runs once the dialog shows: OK with the wrong password must leave it visible with the
        ' server's message, then Cancel closes it.
        WhenShown(Of frmCPULogin)(
            Sub(frmLogin)
                oMessage = New MessageCatcher
                frmLogin.AcceptButton.PerformClick()
                bStayed = frmLogin.Visible
                frmLogin.CancelButton.PerformClick()
            End Sub)
        ' ShowForm returns False when the dialog ends with Cancel.
        Assert.False(New frmCPULogin().ShowForm(ProgramFixture.Server, "EventManagement", ProgramFixture.Username, "wrong"))
        Assert.True(bStayed)
        Assert.StartsWith("Access denied for user 'eventmgr'", oMessage.Text)
    End Sub

    <Fact>
    Public Sub SavedSettingsKeepTheConfirmedValuesAndTheLiveDefaults()
        ' Saving only the server value shows whether a new settings object, as on the next start,
        ' reads it back.
        Dim oSettings As New MySettings
        oSettings.dbserver = ProgramFixture.Server
        oSettings.Save()
        Dim oNextStart As New MySettings
        Assert.Equal(ProgramFixture.Server, oNextStart.dbserver)
        ' The live values read back as stored, not as the fixture overwrote them in the running
        ' default settings.
        Assert.Equal({"eventdbhost.example,1433", "EventManagement", "YOUR_DB_USERNAME", "YOUR_DB_PASSWORD"},
                     {oNextStart.dbserverlive, oNextStart.dbdatabaselive, oNextStart.dbusernamelive, oNextStart.dbpasswordlive})
    End Sub
End Class
