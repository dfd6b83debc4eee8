''' <summary>
''' Covers the guest search and edit forms, which work within one event. ResponseId and NewEvent are
''' shared with the library, report and table tests. ResponseId finds a response key by its text.
''' NewEvent saves a fresh client and an event for that client, then returns the event key, so each
''' test's guests belong to an event of its own.
''' </summary>
<Collection("Program")>
Public Class GuestTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    Friend Shared Function ResponseId(Response As String) As Long
        ' Single fails unless exactly one stored response has this exact text.
        Return New BizResponse().ListofResponse().Single(Function(r) r.Response = Response).ResponseID
    End Function

    Friend Shared Function NewEvent() As Long
        Dim nClientId As Long = SaveNew(New BizClient, "vchFirstName", "Gus", "vchLastName", Unique("Host"))
        Return SaveNew(New BizEvent, "iClientId", nClientId, "vchEventDesc", Unique("Party"), "dtEventDate", #2027-09-01#)
    End Function

    <Fact>
    Public Sub SearchForAnEventPerFieldAllFieldsShowAllNewAndOpen()
        Dim nEventId As Long = NewEvent()
        Dim sEmail As String = Unique("bob") & "@example.com"
        ' Ann is saved with Yes and Bob with No and an email, so each filter below picks out one
        ' of them.
        Dim nAnn As Long = SaveNew(New BizGuest, "iClientEventId", nEventId, "vchFirstName", "Ann", "vchLastName", "Lee", "iResponseId", ResponseId("Yes"))
        Dim nBob As Long = SaveNew(New BizGuest, "iClientEventId", nEventId, "vchFirstName", "Bob", "vchLastName", "Ray", "vchEmailAddress", sEmail, "iResponseId", ResponseId("No"))
        Main.ShowGuestSearch(nEventId)
        Dim frm As frmGuestSearch = OpenForm(Of frmGuestSearch)()
        ' Opened for an event, the search form locks the event list and shows only that event's
        ' two guests.
        Assert.False(frm.lstEventName.Enabled)
        Assert.Equal({nAnn, nBob}, KeysOf(frm.gLstGuests, "iGuestId"))

        frm.lstResponse.SelectedValue = ResponseId("No")
        frm.btnSearch.PerformClick()
        Assert.Equal({nBob}, KeysOf(frm.gLstGuests, "iGuestId"))
        ' Key 0 clears the response filter, so the first-name filter alone picks Ann.
        frm.lstResponse.SelectedValue = 0L
        frm.txtFirstName.Text = "Ann"
        frm.btnSearch.PerformClick()
        Assert.Equal({nAnn}, KeysOf(frm.gLstGuests, "iGuestId"))

        frm.txtSearchAllFields.Text = sEmail
        frm.btnSearchAllFields.PerformClick()
        Assert.Equal({nBob}, KeysOf(frm.gLstGuests, "iGuestId"))
        frm.btnShowAll.PerformClick()
        ' Show All also empties the per-field boxes, not only the all-fields box.
        Assert.Equal("", frm.txtFirstName.Text)
        Assert.Equal({nAnn, nBob}, KeysOf(frm.gLstGuests, "iGuestId"))

        DoubleClickRow(frm.gLstGuests, RowOf(frm.gLstGuests, "iGuestId", nBob))
        Assert.Equal(nBob, CLng(OpenForm(Of frmGuestEdit)().Tag))
        frm.btnNew.PerformClick()
        Assert.Equal(0L, CLng(OpenForm(Of frmGuestEdit)().Tag))
    End Sub

    <Fact>
    Public Sub EditCreatesForTheLockedEventChangesAndDeletes()
        Dim nEventId As Long = NewEvent()
        Dim sLast As String = Unique("Guest")
        Main.ShowGuestSearch(nEventId)
        ' New on a search form opened for an event starts the guest edit form with that event
        ' chosen and locked.
        OpenForm(Of frmGuestSearch)().btnNew.PerformClick()
        Dim frm As frmGuestEdit = OpenForm(Of frmGuestEdit)()
        Assert.False(frm.lstEventName.Enabled)
        Assert.Equal(nEventId, CLng(frm.lstEventName.SelectedValue))
        frm.txtFirstName.Text = "Ida"
        frm.txtLastName.Text = sLast
        frm.txtEmailAddress.Text = "ida@example.com"
        frm.lstResponse.SelectedValue = ResponseId("Yes")
        ClickAfterEdit(frm.btnSave)
        Assert.True(frm.IsDisposed)
        ' The search uses the event key and the unique last name, so the first row is this guest.
        ' Its response column reads back as the text of the chosen response.
        Dim dt As DataTable = New BizGuest().Search(nEventId, 0, "", sLast, "", False, False)
        Assert.Equal({CObj("Ida"), "ida@example.com", "Yes"}, {dt.Rows(0)("vchFirstName"), dt.Rows(0)("vchEmailAddress"), dt.Rows(0)("vchResponse")})
        Dim nGuestId As Long = CLng(dt.Rows(0)("iGuestId"))

        OpenGuestEdit(nGuestId, nEventId)
        frm = OpenForm(Of frmGuestEdit)()
        Assert.Equal("Ida", frm.txtFirstName.Text)
        frm.lstResponse.SelectedValue = ResponseId("No")
        ClickAfterEdit(frm.btnSave)
        Assert.Equal("No", New BizGuest().Search(nEventId, 0, "", sLast, "", False, False).Rows(0)("vchResponse"))

        OpenGuestEdit(nGuestId, nEventId)
        frm = OpenForm(Of frmGuestEdit)()
        frm.btnDelete.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal(0, New BizGuest().Search(nEventId, 0, "", sLast, "", False, False).Rows.Count)
    End Sub

    ''' <summary>
    ''' Reaches the guest edit form the way a user does: through the event's guest search form,
    ''' whose ShowGuestEdit receives both the guest key and the event key.
    ''' </summary>
    Private Sub OpenGuestEdit(GuestId As Long, EventId As Long)
        Main.ShowGuestSearch(EventId)
        OpenForm(Of frmGuestSearch)().ShowGuestEdit(GuestId, EventId)
    End Sub
End Class
