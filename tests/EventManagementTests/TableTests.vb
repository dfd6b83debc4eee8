''' <summary>
''' Covers the tables of an event: the table list, the table edit form with its seat counts, and
''' seating a guest through the guest-table form. OpenTables reaches the list from the event edit
''' form of the event's client, the way a user does. Each test starts from an event made by
''' GuestTests.NewEvent and checks the forms against rows saved directly.
''' </summary>
<Collection("Program")>
Public Class TableTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    ''' <summary>
    ''' Loads the event only to learn its client, which ShowEventEdit needs along with the event
    ''' key.
    ''' </summary>
    Private Function OpenTables(EventId As Long) As frmTables
        Dim oEvent As New BizEvent
        oEvent.Load(EventId)
        Main.ShowEventEdit(oEvent.ClientId, EventId)
        OpenForm(Of frmEventEdit)().btnTables.PerformClick()
        Return OpenForm(Of frmTables)()
    End Function

    <Fact>
    Public Sub ListShowsTheEventsTablesAddsAndOpens()
        Dim nEventId As Long = GuestTests.NewEvent()
        Dim nTableId As Long = SaveNew(New BizTable, "iClientEventId", nEventId, "vchTableDesc", "1", "iNumSeats", 8)
        Dim nOtherEventId As Long = GuestTests.NewEvent()
        ' A second event with a same-named table and a seated guest checks that the list shows
        ' only this event's tables. It also checks that a new table here shows none of that
        ' event's guests.
        Dim nOtherTableId As Long = SaveNew(New BizTable, "iClientEventId", nOtherEventId, "vchTableDesc", "1", "iNumSeats", 8)
        Dim nGuestId As Long = SaveNew(New BizGuest, "iClientEventId", nOtherEventId, "vchFirstName", "Jo", "vchLastName", Unique("Other"))
        SaveNew(New bizGuestTable, "iTableConfigId", nOtherTableId, "iGuestId", nGuestId)
        Dim frm As frmTables = OpenTables(nEventId)
        Assert.Equal({nTableId}, KeysOf(frm.gLstTables, "iTableConfigId"))
        Assert.Equal("Num Seats Leftat Table", frm.gLstTables.Columns("iNumSeatsLeftatTable").HeaderText)

        ' Row 0 works here because the list holds only the one table.
        DoubleClickRow(frm.gLstTables, 0)
        Assert.Equal(nTableId, CLng(OpenForm(Of frmTableEdit)().Tag))
        frm.btnAddTable.PerformClick()
        Dim frmEdit As frmTableEdit = OpenForm(Of frmTableEdit)()
        Assert.Equal(0L, CLng(frmEdit.Tag))
        Assert.Equal(nEventId, CLng(frmEdit.lstEvents.SelectedValue))
        ' A new table starts with this event chosen and no guests.
        Assert.Empty(KeysOf(frmEdit.gLstGuestTable, "iGuestId"))
    End Sub

    <Fact>
    Public Sub EditSavesTheTableShowsItsSeatsAndDisablesAddingWhenFull()
        Dim nEventId As Long = GuestTests.NewEvent()
        OpenTables(nEventId).btnAddTable.PerformClick()
        Dim frm As frmTableEdit = OpenForm(Of frmTableEdit)()
        frm.txtTableNumber.Text = "12"
        frm.txtSeats.Text = "1"
        ' Refresh keeps the unsaved entries in the boxes.
        ClickAfterEdit(frm.btnRefresh)
        Assert.Equal({"12", "1"}, {frm.txtTableNumber.Text, frm.txtSeats.Text})
        ClickAfterEdit(frm.btnSave)
        Assert.True(frm.IsDisposed)
        ' The event had no tables before, so Single picks the one just saved, and its description
        ' and seats match the boxes.
        Dim oTable As BizTable = New BizTable().ListofTables(nEventId).Single()
        Assert.Equal({"12", "1"}, {oTable.TableDesc, CStr(oTable.NumSeats)})

        Dim nGuestId As Long = SaveNew(New BizGuest, "iClientEventId", nEventId, "vchFirstName", "Jo", "vchLastName", "Full")
        OpenTables(nEventId).ShowTableEdit(oTable.PrimaryKeyValue, nEventId)
        frm = OpenForm(Of frmTableEdit)()
        ' With one seat and no guest seated, 0 seats are taken and 1 is available, and adding a
        ' guest is allowed.
        Assert.Equal({"0", "1"}, {frm.lblSeatsTaken.Text, frm.lblSeatsAvailable.Text})
        Assert.True(frm.btnAddGuestToTable.Enabled)
        frm.Close()

        SaveNew(New bizGuestTable, "iTableConfigId", oTable.PrimaryKeyValue, "iGuestId", nGuestId)
        OpenTables(nEventId).ShowTableEdit(oTable.PrimaryKeyValue, nEventId)
        frm = OpenForm(Of frmTableEdit)()
        ' Seating the event's guest fills the one seat: 1 taken, 0 available, and the add button
        ' is turned off.
        Assert.Equal({"1", "0"}, {frm.lblSeatsTaken.Text, frm.lblSeatsAvailable.Text})
        Assert.False(frm.btnAddGuestToTable.Enabled)
        Assert.Equal({nGuestId}, KeysOf(frm.gLstGuestTable, "iGuestId"))
    End Sub

    <Fact>
    Public Sub SeatAGuestAndTakeThemOffAgain()
        Dim nEventId As Long = GuestTests.NewEvent()
        Dim nTableId As Long = SaveNew(New BizTable, "iClientEventId", nEventId, "vchTableDesc", "3", "iNumSeats", 4)
        Dim nGuestId As Long = SaveNew(New BizGuest, "iClientEventId", nEventId, "vchFirstName", "Kim", "vchLastName", Unique("Seat"))
        OpenTables(nEventId).ShowTableEdit(nTableId, nEventId)
        Dim frm As frmTableEdit = OpenForm(Of frmTableEdit)()

        frm.btnAddGuestToTable.PerformClick()
        Dim frmSeat As frmGuestTableEdit = OpenForm(Of frmGuestTableEdit)()
        ' The guest drop-down lists a blank row with key 0 first, then the event's one guest.
        Assert.Equal({0L, nGuestId}, CType(frmSeat.lstGuest.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CLng(r("iGuestId"))))
        frmSeat.lstGuest.SelectedValue = nGuestId
        ClickAfterEdit(frmSeat.btnSave)
        Assert.True(frmSeat.IsDisposed)
        ' Refresh reloads the counts after the seating form closes: 4 seats less 1 taken leaves 3.
        frm.btnRefresh.PerformClick()
        Assert.Equal({"1", "3"}, {frm.lblSeatsTaken.Text, frm.lblSeatsAvailable.Text})
        Assert.Equal({nGuestId}, KeysOf(frm.gLstGuestTable, "iGuestId"))

        ' Double-clicking the seated guest opens the seating form on that guest so the seat can be
        ' removed.
        DoubleClickRow(frm.gLstGuestTable, 0)
        frmSeat = OpenForm(Of frmGuestTableEdit)()
        Assert.Equal(nGuestId, CLng(frmSeat.lstGuest.SelectedValue))
        frmSeat.btnDelete.PerformClick()
        Assert.True(frmSeat.IsDisposed)
        frm.btnRefresh.PerformClick()
        ' After the delete and a refresh, all 4 seats are free again and the guest grid is empty.
        Assert.Equal({"0", "4"}, {frm.lblSeatsTaken.Text, frm.lblSeatsAvailable.Text})
        Assert.Empty(KeysOf(frm.gLstGuestTable, "iGuestId"))
    End Sub
End Class
