''' <summary>
''' Exercises the event search and edit forms, including how the edit form hands its event on to the
''' guest, table and report forms. The search test builds one client with two events, of which only
''' the first has an event type. It then narrows the grid per field, by date and across all fields.
''' The edit test creates an event through the form, finds it again by name with BizEvent.Search,
''' reopens it, opens the linked forms and deletes it.
''' </summary>
<Collection("Program")>
Public Class EventTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    <Fact>
    Public Sub SearchPerFieldDateOnceAllFieldsShowAllNewAndOpen()
        Dim sName As String = Unique("Gala")
        Dim nClientId As Long = SaveNew(New BizClient, "vchFirstName", "Dan", "vchLastName", Unique("Host"))
        Dim nTypeId As Long = SaveNew(New bizEventType, "vchEventTypeDesc", Unique("Type"))
        Dim nFirst As Long = SaveNew(New BizEvent, "iClientId", nClientId, "iEventTypeId", nTypeId, "vchEventDesc", sName & "A", "dtEventDate", #2027-06-01 18:00#)
        Dim nSecond As Long = SaveNew(New BizEvent, "iClientId", nClientId, "vchEventDesc", sName & "B", "dtEventDate", #2027-06-02 18:00#)
        Main.mnuEventSearch.PerformClick()
        Dim frm As frmEventSearch = OpenForm(Of frmEventSearch)()

        frm.lstClientName.SelectedValue = nClientId
        frm.btnSearchPerField.PerformClick()
        ' With only the client chosen, both events come back, the first listed before the second.
        Assert.Equal({nFirst, nSecond}, KeysOf(frm.gLstEvents, "iClientEventId"))
        frm.lstEventType.SelectedValue = nTypeId
        frm.btnSearchPerField.PerformClick()
        ' Adding the type narrows the result to the first event, the only one saved with that
        ' type.
        Assert.Equal({nFirst}, KeysOf(frm.gLstEvents, "iClientEventId"))

        ' Key 0 clears the type filter, so the date alone keeps only the event on the second day.
        frm.lstEventType.SelectedValue = 0L
        frm.dtEventDate.Value = #2027-06-02#
        frm.btnSearchPerField.PerformClick()
        Assert.Equal({nSecond}, KeysOf(frm.gLstEvents, "iClientEventId"))
        ' The same click with unchanged inputs brings both events back: the date filters only the
        ' first search after it is set.
        frm.btnSearchPerField.PerformClick()
        Assert.Equal({nFirst, nSecond}, KeysOf(frm.gLstEvents, "iClientEventId"))

        frm.txtSearchAlFields.Text = sName & "B"
        frm.btnSearchAllFields.PerformClick()
        ' The term is the second event's name, and the first event's name, which ends in A instead
        ' of B, does not contain it.
        Assert.Equal({nSecond}, KeysOf(frm.gLstEvents, "iClientEventId"))
        frm.btnShowAll.PerformClick()
        Assert.Contains(nFirst, KeysOf(frm.gLstEvents, "iClientEventId"))

        DoubleClickRow(frm.gLstEvents, RowOf(frm.gLstEvents, "iClientEventId", nSecond))
        ' Opening from a row puts that event's key in the edit form's Tag, and New below puts 0
        ' there.
        Assert.Equal(nSecond, CLng(OpenForm(Of frmEventEdit)().Tag))
        frm.btnNew.PerformClick()
        Assert.Equal(0L, CLng(OpenForm(Of frmEventEdit)().Tag))
    End Sub

    <Fact>
    Public Sub EditCreatesReopensSearchOpensGuestsTablesReportsAndDeletes()
        Dim sName As String = Unique("Wedding")
        Dim nClientId As Long = SaveNew(New BizClient, "vchFirstName", "Eve", "vchLastName", Unique("Host"))
        Dim nTypeId As Long = SaveNew(New bizEventType, "vchEventTypeDesc", Unique("Type"))
        Dim nLocationId As Long = SaveNew(New BizLocation, "vchLocationName", Unique("Hall"))
        ' A client key with event key 0 starts a new event with that client already chosen in the
        ' list.
        Main.ShowEventEdit(nClientId, 0)
        Dim frm As frmEventEdit = OpenForm(Of frmEventEdit)()
        Assert.Equal(nClientId, CLng(frm.lstClientName.SelectedValue))
        frm.txtEventName.Text = sName
        frm.lstEventType.SelectedValue = nTypeId
        frm.lstLocationName.SelectedValue = nLocationId
        frm.dtEventDate.Value = #2027-07-04 12:00#
        ClickAfterEdit(frm.btnSave)
        Assert.True(frm.IsDisposed)
        ' Saving closes the edit form and leaves the event search form open.
        Assert.NotNull(OpenForm(Of frmEventSearch)())
        Dim dt As DataTable = New BizEvent().Search(sName)
        ' The name is unique, so the first row is this event; client, type and location come back
        ' as the keys chosen in the lists.
        Assert.Equal({nClientId, nTypeId, nLocationId}, {dt.Rows(0)("iClientId"), dt.Rows(0)("iEventTypeId"), dt.Rows(0)("iLocationId")})
        Assert.Equal(#2027-07-04 12:00#, dt.Rows(0)("dtEventDate"))
        Dim nEventId As Long = CLng(dt.Rows(0)("iClientEventId"))

        Main.ShowEventEdit(nClientId, nEventId)
        frm = OpenForm(Of frmEventEdit)()
        Assert.Equal(sName, frm.txtEventName.Text)
        frm.btnGuests.PerformClick()
        Dim frmGuests As frmGuestSearch = OpenForm(Of frmGuestSearch)()
        Assert.Equal(nEventId, CLng(frmGuests.lstEventName.SelectedValue))
        ' A guest search opened from an event shows that event and locks the choice.
        Assert.False(frmGuests.lstEventName.Enabled)
        frm.btnTables.PerformClick()
        ' The table and report forms both receive the event key in Tag.
        Assert.Equal(nEventId, CLng(OpenForm(Of frmTables)().Tag))
        frm.btnReport.PerformClick()
        Assert.Equal(nEventId, CLng(OpenForm(Of frmReport)().Tag))

        frm.btnDelete.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal(0, New BizEvent().Search(sName).Rows.Count)
    End Sub
End Class
