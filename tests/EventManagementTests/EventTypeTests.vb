''' <summary>
''' Covers the event type list and edit forms. The list test shows that a type saved after the list
''' opened appears only once Refresh reloads the grid. Double-click and Add then open the edit form
''' for that key or for 0. The edit test saves a type through the form and finds its key in the
''' reopened list. Delete is refused with the server's message while an event uses the type, and
''' succeeds once that event is gone.
''' </summary>
<Collection("Program")>
Public Class EventTypeTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    <Fact>
    Public Sub ListRefreshAddAndOpen()
        Main.mnuEventTypeList.PerformClick()
        Dim frm As frmEventType = OpenForm(Of frmEventType)()
        Dim nTypeId As Long = SaveNew(New bizEventType, "vchEventTypeDesc", Unique("Dinner"))
        Assert.DoesNotContain(nTypeId, KeysOf(frm.gList, "iEventTypeId"))
        frm.btnRefresh.PerformClick()
        Assert.Contains(nTypeId, KeysOf(frm.gList, "iEventTypeId"))
        Assert.Equal("Event Type Desc", frm.gList.Columns("vchEventTypeDesc").HeaderText)

        DoubleClickRow(frm.gList, RowOf(frm.gList, "iEventTypeId", nTypeId))
        Assert.Equal(nTypeId, CLng(OpenForm(Of frmEventTypeEdit)().Tag))
        frm.btnAddEventType.PerformClick()
        Assert.Equal(0L, CLng(OpenForm(Of frmEventTypeEdit)().Tag))
    End Sub

    <Fact>
    Public Sub EditSavesAndReopensTheListAndDeleteIsRefusedWhileAnEventUsesTheType()
        Dim sName As String = Unique("Brunch")
        Main.mnuEventTypeNew.PerformClick()
        Dim frm As frmEventTypeEdit = OpenForm(Of frmEventTypeEdit)()
        frm.txtEventType.Text = sName
        ClickAfterEdit(frm.btnSave)
        Assert.True(frm.IsDisposed)
        Dim frmList As frmEventType = OpenForm(Of frmEventType)()
        ' The saved type's key is read from the list grid by its unique description; Single fails
        ' the test if no row or more than one row matches.
        Dim nTypeId As Long = CLng(frmList.gList.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("vchEventTypeDesc").Value) = sName).Cells("iEventTypeId").Value)

        Dim nClientId As Long = SaveNew(New BizClient, "vchFirstName", "Fay", "vchLastName", Unique("Host"))
        Dim nEventId As Long = SaveNew(New BizEvent, "iClientId", nClientId, "iEventTypeId", nTypeId, "vchEventDesc", sName, "dtEventDate", #2027-08-01#)
        Main.ShowEventTypeEdit(nTypeId)
        frm = OpenForm(Of frmEventTypeEdit)()
        Assert.Equal(sName, frm.txtEventType.Text)
        Dim oMessage As New MessageCatcher
        frm.btnDelete.PerformClick()
        ' oMessage.Text holds the text of the message the refused delete showed, and the form
        ' stays open.
        Assert.Contains("foreign key constraint fails", oMessage.Text)
        Assert.False(frm.IsDisposed)

        ' Removing the only event that uses the type lets the second delete through on the same
        ' still-open form.
        Dim oEvent As New BizEvent
        oEvent.Load(nEventId)
        oEvent.Delete()
        frm.btnDelete.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.DoesNotContain(nTypeId, New bizEventType().GetList(False, False).Rows.Cast(Of DataRow).Select(Function(r) CLng(r("iEventTypeId"))))
    End Sub
End Class
