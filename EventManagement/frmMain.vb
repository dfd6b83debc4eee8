' Acts as the MDI shell of the application: the load handler runs Login, each menu handler routes
' to a Show* helper, and each helper creates a child form, passes it to GetOpenForm (with a record
' id where one applies), casts it back to its concrete type, parents it to this window and opens
' it. Edit, list and event search helpers hand their id to the child's ShowForm, which then shows
' the form, while ShowClientSearch and ShowLocationSearch call Show directly. All Show* helpers
' except ShowLocationSearch are public, so other forms can open children through this window.
Imports CPUFramework

Public Class frmMain
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Login is called from Load, which runs before the main window is first displayed.
        Login()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuClientSearch.Click
        ShowClientSearch()
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuClientNew.Click
        ' The New menu items pass 0 as the id, where opening an existing record passes its key.
        ShowClientEdit(0)
    End Sub

    Private Sub mnuLocationSearch_Click(sender As Object, e As EventArgs) Handles mnuLocationSearch.Click
        ShowLocationSearch()
    End Sub

    Private Sub mnuLocationNew_Click(sender As Object, e As EventArgs) Handles mnuLocationNew.Click
        ShowLocationEdit(0)
    End Sub
    Private Sub mnuEventSearch_Click(sender As Object, e As EventArgs) Handles mnuEventSearch.Click
        ' Opened from the menu, the event search is not tied to a client, so ClientId is 0.
        ShowEventSearch(0)
    End Sub

    Private Sub mnuEventNew_Click(sender As Object, e As EventArgs) Handles mnuEventNew.Click
        ShowEventEdit(0, 0)
    End Sub

    Private Sub mnuEventTypeList_Click(sender As Object, e As EventArgs) Handles mnuEventTypeList.Click
        ShowEventTypeList()
    End Sub

    Private Sub mnuEventTypeNew_Click(sender As Object, e As EventArgs) Handles mnuEventTypeNew.Click
        ShowEventTypeEdit(0)
    End Sub

    Sub ShowClientSearch()
        Dim winSearch As Form = New frmClientSearch
        ' The reference goes through GetOpenForm before any property is set.
        GetOpenForm(winSearch)
        ' The cast throws InvalidCastException if winSearch no longer refers to a frmClientSearch
        ' when it returns.
        With CType(winSearch, frmClientSearch)
            ' Setting MdiParent needs this form to be an MDI container; otherwise WinForms throws
            ' ArgumentException.
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .Refresh()
            .Show()
        End With
    End Sub

    Sub ShowClientEdit(ClientId As Long)
        Dim winEdit As Form = New frmClientEdit
        GetOpenForm(winEdit, ClientId)
        With CType(winEdit, frmClientEdit)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .ShowForm(ClientId)
        End With
    End Sub

    Private Sub ShowLocationSearch()
        Dim winSearch As Form = New frmLocationSearch
        GetOpenForm(winSearch)
        With CType(winSearch, frmLocationSearch)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .Show()
        End With
    End Sub
    Sub ShowLocationEdit(LocationID As Long)
        Dim winEdit As Form = New frmLocationEdit
        GetOpenForm(winEdit, LocationID)
        With CType(winEdit, frmLocationEdit)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .ShowForm(LocationID)
        End With
    End Sub

    Sub ShowEventTypeList()
        Dim winList As Form = New frmEventType
        GetOpenForm(winList)
        With CType(winList, frmEventType)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .ShowForm()
        End With
    End Sub

    Sub ShowEventTypeEdit(EventTypeId As Long)
        Dim winEdit As Form = New frmEventTypeEdit
        GetOpenForm(winEdit, EventTypeId)
        With CType(winEdit, frmEventTypeEdit)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .ShowForm(EventTypeId)
        End With
    End Sub

    Sub ShowEventSearch(ClientId As Long)
        Dim winSearch As Form = New frmEventSearch
        GetOpenForm(winSearch, ClientId)
        With CType(winSearch, frmEventSearch)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .ShowForm(ClientId)
        End With
    End Sub

    Sub ShowEventEdit(ClientId As Long, EventId As Long)
        Dim winEdit As Form = New frmEventEdit
        ' Only EventId is given to GetOpenForm; ClientId goes only to ShowForm.
        GetOpenForm(winEdit, EventId)
        With CType(winEdit, frmEventEdit)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .ShowForm(ClientId, EventId)
        End With
    End Sub

    Sub ShowGuestSearch(EventId As Long)
        Dim winSearch As Form = New frmGuestSearch
        GetOpenForm(winSearch, EventId)
        With CType(winSearch, frmGuestSearch)
            .MdiParent = Me
            .WindowState = FormWindowState.Normal
            .showForm(EventId)
        End With
    End Sub

End Class
