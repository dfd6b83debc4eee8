''' <summary>
''' Checks behaviour shared by the business objects and form helpers rather than any one screen. It
''' covers a record's create, save, load and delete cycle, the lists that fill drop-downs, the
''' all-fields searches and GetOpenForm. Server errors are expected as CPUException carrying the
''' server's own text, whether from a column rule, a foreign key or a refused login.
''' </summary>
<Collection("Program")>
Public Class FrameworkTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    <Fact>
    Public Sub RecordRoundTripKeepsTheBoundTable()
        Dim oLocation As New BizLocation
        oLocation.CreateNew()
        ' The test keeps the table CreateNew set up, edits its one row, and later checks that Save
        ' filled in the key without replacing the table.
        Dim dtBound As DataTable = oLocation.PrimaryTableObject
        ' A new record reports key 0 until it is saved.
        Assert.Equal(0L, oLocation.PrimaryKeyValue)
        dtBound.Rows(0)("vchLocationName") = Unique("Pier")
        oLocation.Save()
        Assert.True(oLocation.PrimaryKeyValue > 0)
        Assert.Same(dtBound, oLocation.PrimaryTableObject)

        Dim oLoaded As New BizLocation
        oLoaded.Load(oLocation.PrimaryKeyValue)
        Assert.Equal(dtBound.Rows(0)("vchLocationName"), oLoaded.PrimaryTableObject.Rows(0)("vchLocationName"))
        oLoaded.Delete()
        oLoaded.Load(oLocation.PrimaryKeyValue)
        ' Loading a key that was deleted gives an empty table instead of an error.
        Assert.Empty(oLoaded.PrimaryTableObject.Rows)
    End Sub

    <Fact>
    Public Sub GetListPutsABlankOrAllRowKeyedZeroOnTop()
        Dim dt As DataTable = New BizResponse().GetList(True, False)
        ' With the first flag set, GetList adds a row with key 0 and null text above the three
        ' stored responses. With the second flag set, that row holds the text (All) instead.
        Assert.Equal({0L, 1L, 2L, 3L}, dt.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("iResponseId"))))
        Assert.True(IsDBNull(dt.Rows(0)("vchResponse")))
        Assert.Equal("(All)", New BizResponse().GetList(False, True).Rows(0)("vchResponse"))
    End Sub

    <Fact>
    Public Sub ServerRulesComeBackAsCPUExceptionWithTheServersMessage()
        Dim oClient As New BizClient
        oClient.CreateNew()
        oClient.PrimaryTableObject.Rows(0)("vchFirstName") = "Ned"
        ' The row has a first name but no last name, so Save is refused with the server's column
        ' message.
        Assert.Equal("Column 'vchLastName' cannot be null", Assert.Throws(Of CPUException)(Sub() oClient.Save()).Message)

        oClient.PrimaryTableObject.Rows(0)("vchLastName") = Unique("Owner")
        oClient.Save()
        SaveNew(New BizEvent, "iClientId", oClient.PrimaryKeyValue, "vchEventDesc", Unique("Party"), "dtEventDate", #2027-10-01#)
        ' The event saved just before refers to this client, so deleting the client is refused.
        Assert.Contains("foreign key constraint fails", Assert.Throws(Of CPUException)(Sub() oClient.Delete()).Message)

        Dim sConnection As String = mdUtility.ConnectionString
        Try
            ' The connection string is changed only for this call and restored in Finally, because
            ' the tests in this collection share it.
            mdUtility.ConnectionString = sConnection.Replace("Password=" & ProgramFixture.Password, "Password=wrong")
            Assert.StartsWith("Access denied for user", Assert.Throws(Of CPUException)(Sub() Call New BizResponse().GetList(False, False)).Message)
        Finally
            mdUtility.ConnectionString = sConnection
        End Try
    End Sub

    <Fact>
    Public Sub AllFieldsSearchesMatchAnyField()
        Dim sLast As String = Unique("Any")
        Dim sPhone As String = Unique("555-")
        Dim nClientId As Long = SaveNew(New BizClient, "vchFirstName", "Ola", "vchLastName", sLast, "vchPhoneNumber", sPhone)
        Dim sHall As String = Unique("Hall")
        Dim nEventId As Long = SaveNew(New BizEvent, "iClientId", nClientId, "iLocationId", SaveNew(New BizLocation, "vchLocationName", sHall),
                                       "vchEventDesc", Unique("Party"), "dtEventDate", #2027-11-01#)
        Dim sEmail As String = Unique("pat") & "@example.com"
        Dim nGuestId As Long = SaveNew(New BizGuest, "iClientEventId", nEventId, "vchFirstName", "Pat", "vchLastName", "Doe", "vchEmailAddress", sEmail)

        ' Client search matches the last name, the phone number, or first and last name joined by
        ' a space.
        For Each sTerm As String In {sLast, sPhone, "Ola " & sLast}
            Assert.Equal({nClientId}, New BizClient().Search(sTerm).Rows.Cast(Of DataRow).Select(Function(r) CLng(r("iClientId"))))
        Next
        ' Event search also matches the location's name and the client's last name, not only the
        ' event's own fields.
        For Each sTerm As String In {sHall, sLast}
            Assert.Equal({nEventId}, New BizEvent().Search(sTerm).Rows.Cast(Of DataRow).Select(Function(r) CLng(r("iClientEventId"))))
        Next
        Assert.Equal({nGuestId}, New BizGuest().Search(sEmail).Rows.Cast(Of DataRow).Select(Function(r) CLng(r("iGuestId"))))
    End Sub

    <Fact>
    Public Sub GetOpenFormHandsBackTheOpenFormForTheSameKeyOnly()
        Main.ShowLocationEdit(0)
        Dim frmOpen As frmLocationEdit = OpenForm(Of frmLocationEdit)()
        Dim frm As Form = New frmLocationEdit
        ' The open edit form has key 0, so GetOpenForm replaces the new form with it.
        GetOpenForm(frm, 0)
        Assert.Same(frmOpen, frm)

        Dim frmNew As Form = New frmLocationEdit
        frm = frmNew
        ' No form is open for key 5, so GetOpenForm leaves the new form in place and does not
        ' dispose it.
        GetOpenForm(frm, 5)
        Assert.Same(frmNew, frm)
        Assert.False(frmNew.IsDisposed)
    End Sub
End Class
