''' <summary>
''' Calls the login record and the list and lookup methods of the response, table and event objects
''' directly, without opening forms. The login test saves a user and shows that
''' LoadByUsernamePassword fills email and role only for the exact password. Any other password
''' makes it throw CPUException.
''' </summary>
<Collection("Program")>
Public Class LibraryTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    <Fact>
    Public Sub LoadByUsernamePasswordFindsTheUserOrRefuses()
        Dim sUser As String = Unique("user")
        SaveNew(New EventBizUserLogin, "vchUserName", sUser, "vchPassword", "Secret1", "vchEmail", sUser & "@example.com", "iRole", 2)
        Dim oLogin As New EventBizUserLogin
        oLogin.CreateNew()
        oLogin.UserName = sUser
        oLogin.Password = "Secret1"
        oLogin.LoadByUsernamePassword()
        Assert.Equal({sUser & "@example.com", "2"}, {oLogin.Email, CStr(oLogin.Role)})

        ' A password that differs only in case and an empty one are both refused with the same
        ' message.
        For Each sPassword As String In {"secret1", ""}
            oLogin.CreateNew()
            oLogin.UserName = sUser
            oLogin.Password = sPassword
            Assert.Equal("Invalid Login", Assert.Throws(Of CPUException)(Sub() oLogin.LoadByUsernamePassword()).Message)
        Next
    End Sub

    <Fact>
    Public Sub ListsOfResponsesTablesAndEventsAndTheEventName()
        Assert.Equal({"Yes", "No", "No Response"}, New BizResponse().ListofResponse().Select(Function(r) r.Response))

        Dim nEventId As Long = GuestTests.NewEvent()
        ' An event with no tables still yields one table object, with key 0 and the event's key.
        Dim oBlank As BizTable = New BizTable().ListofTables(nEventId).Single()
        Assert.Equal({0L, nEventId}, {oBlank.PrimaryKeyValue, oBlank.ClientEventId})

        Dim nTableId As Long = SaveNew(New BizTable, "iClientEventId", nEventId, "vchTableDesc", "2", "iNumSeats", 6)
        Dim oTable As BizTable = New BizTable().ListofTables(nEventId).Single()
        ' Once a real table is saved it takes the place of that placeholder, and with no guest
        ' seated all six of its seats are left.
        Assert.Equal({nTableId, 6L}, {oTable.PrimaryKeyValue, CLng(oTable.NumSeatsLeftAtTable)})

        Dim oEvent As New BizEvent
        oEvent.Load(nEventId)
        Assert.Contains(oTable.ListOfEvents(), Function(e) e.PrimaryKeyValue = nEventId AndAlso e.EventDesc = oEvent.EventDesc)
        Assert.Equal(oEvent.EventDesc, oTable.GetEventName())
        ' The event name comes back the same from the loaded table and when the event key is
        ' passed in.
        Assert.Equal(oEvent.EventDesc, New BizTable().GetEventName(nEventId))
    End Sub
End Class
