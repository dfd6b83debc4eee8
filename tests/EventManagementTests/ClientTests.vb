''' <summary>
''' Drives the client screens through the running program the way a user would. Menu and button
''' clicks open the search and edit forms, and OpenForm returns the form that opened so the test can
''' set and check its controls. Each test first saves its own rows through the business objects with
''' SaveNew. It then checks what the grids and edit forms show, and confirms saved results through
''' BizClient.Search instead of the screen.
''' </summary>
<Collection("Program")>
Public Class ClientTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    <Fact>
    Public Sub SearchPerFieldAllFieldsShowAllNewAndOpen()
        ' The searches below expect exactly one or two rows, so they rely on this last name
        ' matching no client made by another test.
        Dim sLast As String = Unique("Search")
        Dim nAnn As Long = SaveNew(New BizClient, "vchFirstName", "Ann", "vchLastName", sLast, "vchPhoneNumber", "555-0101")
        SaveNew(New BizClient, "vchFirstName", "Bob", "vchLastName", sLast, "vchPhoneNumber", "555-0199")
        Main.mnuClientSearch.PerformClick()
        Dim frm As frmClientSearch = OpenForm(Of frmClientSearch)()

        frm.txtFirstName.Text = "Ann"
        frm.txtLastName.Text = sLast
        frm.btnSearch.PerformClick()
        ' Both clients share the last name, so only the first-name filter narrows the result to
        ' Ann. The next assert checks that the grid shows a readable header instead of the column
        ' name.
        Assert.Equal({nAnn}, KeysOf(frm.gListClient, "iClientId"))
        Assert.Equal("First Name", frm.gListClient.Columns("vchFirstName").HeaderText)

        frm.txtSearchAllFields.Text = sLast
        frm.btnSearchAllFields.PerformClick()
        ' The all-fields box matches on any field, so the shared last name brings back both
        ' clients.
        Assert.Equal(2, frm.gListClient.Rows.Count)

        frm.btnShowAll.PerformClick()
        Assert.Equal("", frm.txtSearchAllFields.Text)
        ' Show All clears the all-fields text and lists every client, which includes at least the
        ' two made here.
        Assert.True(frm.gListClient.Rows.Count >= 2)

        DoubleClickRow(frm.gListClient, RowOf(frm.gListClient, "iClientId", nAnn))
        Dim frmEdit As frmClientEdit = OpenForm(Of frmClientEdit)()
        ' The edit form carries the client key in Tag: the double-clicked row's key here, and 0
        ' for the new client below.
        Assert.Equal(nAnn, CLng(frmEdit.Tag))
        Assert.Equal("Ann", frmEdit.txtFirstName.Text)
        frmEdit.Close()

        frm.btnNew.PerformClick()
        frmEdit = OpenForm(Of frmClientEdit)()
        Assert.Equal(0L, CLng(frmEdit.Tag))
        frmEdit.Close()
    End Sub

    <Fact>
    Public Sub EditCreatesChangesOpensEventsAndDeletes()
        Dim sLast As String = Unique("Edit")
        Main.mnuClientNew.PerformClick()
        Dim frm As frmClientEdit = OpenForm(Of frmClientEdit)()
        frm.txtFirstName.Text = "Cara"
        frm.txtLastName.Text = sLast
        frm.txtPhoneNumber.Text = "555-0150"
        ClickAfterEdit(frm.btnSave)
        Assert.True(frm.IsDisposed)
        Dim dt As DataTable = New BizClient().Search("", sLast, "")
        ' The first row is the new client because the last name is unique; the combined name
        ' column joins first and last name with a space.
        Assert.Equal("Cara " & sLast, dt.Rows(0)("vchClientName"))
        Dim nClientId As Long = CLng(dt.Rows(0)("iClientId"))

        ' ShowClientEdit with the saved key opens the edit form on that existing client rather
        ' than a new one.
        Main.ShowClientEdit(nClientId)
        frm = OpenForm(Of frmClientEdit)()
        frm.txtPhoneNumber.Text = "555-0151"
        ClickAfterEdit(frm.btnSave)
        Assert.Equal("555-0151", New BizClient().Search("", sLast, "").Rows(0)("vchPhoneNumber"))

        Dim nEventId As Long = SaveNew(New BizEvent, "iClientId", nClientId, "vchEventDesc", Unique("Party"), "dtEventDate", #2027-05-01#)
        Main.ShowClientEdit(nClientId)
        frm = OpenForm(Of frmClientEdit)()
        frm.btnEvents.PerformClick()
        Dim frmEvents As frmEventSearch = OpenForm(Of frmEventSearch)()
        ' The event search opened from a client carries the client key in Tag, preselects that
        ' client, and lists the one event saved for it.
        Assert.Equal(nClientId, CLng(frmEvents.Tag))
        Assert.Equal(nClientId, CLng(frmEvents.lstClientName.SelectedValue))
        Assert.Equal({nEventId}, KeysOf(frmEvents.gLstEvents, "iClientEventId"))

        ' The client's event is removed first because a client that still has events cannot be
        ' deleted; FrameworkTests shows that refusal.
        Dim oEvent As New BizEvent
        oEvent.Load(nEventId)
        oEvent.Delete()
        frm.btnDelete.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal(0, New BizClient().Search("", sLast, "").Rows.Count)
    End Sub
End Class
