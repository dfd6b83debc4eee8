' Lists and filters guests in a window that can be tied to one event. showForm records the event
' id, binds the event and response lists on first load and, when an event is given, locks the
' event list and runs a search. Searches either combine event, response, name and email filters or
' match one free-text box, and load the results into the grid. Every activation clears the filters
' and reloads the grid, and double-clicking a row or pressing New opens a guest edit window for
' the same event.
Imports EventManagementBizObjects
Imports CPUFramework
Public Class frmGuestSearch
    Dim objGuest As New BizGuest
    ''' <summary>
    ''' Set only after the first SetUpControls call, so later showForm calls skip rebinding the
    ''' lists.
    ''' </summary>
    Dim Bloaded As Boolean = False
    ''' <summary>
    ''' Event the window is scoped to; Search overwrites it from the event list whenever an event is
    ''' selected.
    ''' </summary>
    Dim nEventId As Long = 0
    Public Sub showForm(ByVal EventId As Long)
        nEventId = EventId
        ' The open-form key that frmMain.ShowGuestSearch looks this window up by.
        Me.Tag = EventId
        SetUpControls(nEventId)
        Me.Show()
        Bloaded = True
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Search(True)
    End Sub

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Guest id 0 asks the edit form for a new guest under the current event.
        ShowGuestEdit(0, nEventId)
    End Sub

    Private Sub btnSearchAllFields_Click(sender As Object, e As EventArgs) Handles btnSearchAllFields.Click
        Search(False)
    End Sub

    Private Sub gLstGuests_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gLstGuests.CellDoubleClick
        Dim lngGuestId As Long = GetPrimaryKeyValueFromGrid(gLstGuests, objGuest.PrimaryKeyName, e.RowIndex)
        ShowGuestEdit(lngGuestId, nEventId)
    End Sub

    Private Sub SetUpControls(ByVal EventId As Long)
        If Not Bloaded Then
            'Event Name
            Dim objEvent As New BizEvent
            Dim dt As DataTable = objEvent.GetList(True, False)
            With lstEventName
                .DataSource = dt
                .DisplayMember = objEvent.FieldName(BizEvent.FieldEnum.vchEventDesc)
                .ValueMember = objEvent.FieldName(BizEvent.FieldEnum.iClientEventId)
                ' A positive id pins the window to that event: the list is disabled so searches
                ' cannot leave it.
                If EventId > 0 Then
                    .SelectedValue = EventId
                    .Enabled = False
                    Search(True)
                End If
            End With

            'Response
            Dim objResponse As New BizResponse
            dt = objResponse.GetList(True, False)
            With lstResponse
                .DataSource = dt
                .DisplayMember = objResponse.FieldName(BizResponse.FieldEnum.vchResponse)
                .ValueMember = objResponse.FieldName(BizResponse.FieldEnum.iResponseId)
            End With
        End If
    End Sub

    Public Sub Search(ByVal PerField As Boolean)
        Dim nResponse As Long = 0
        If Not lstEventName.SelectedValue Is Nothing Then
            nEventId = CType(lstEventName.SelectedValue, Long)
        End If
        ' With no response selected, nResponse stays 0 and is passed to the search as such.
        If Not lstResponse.SelectedItem Is Nothing Then
            nResponse = CType(lstResponse.SelectedValue, Long)
        End If
        With objGuest
            ' True uses the separate field filters plus event and response; False matches only the
            ' all-fields text box.
            If PerField Then
                gLstGuests.DataSource = .Search(nEventId, nResponse, txtFirstName.Text,
                    txtLastName.Text, txtEmailAddress.Text, False, False)
            Else
                gLstGuests.DataSource = .Search(txtSearchAllFields.Text)
            End If
        End With
        FormatGrid(gLstGuests)
    End Sub

    Private Sub ShowAll()
        ' Restores the pinned event so a changed selection cannot carry over into the refresh.
        lstEventName.SelectedValue = nEventId
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtEmailAddress.Text = ""
        lstResponse.SelectedValue = 0

        Search(True)
    End Sub

    Public Sub ShowGuestEdit(ByVal GuestId As Long, ByVal EventId As Long)
        Dim objForm As Form = New frmGuestEdit
        GetOpenForm(objForm, GuestId)
        With CType(objForm, frmGuestEdit)
            .MdiParent = Me.MdiParent
            .WindowState = FormWindowState.Normal
            .ShowForm(GuestId, EventId)
        End With

    End Sub

    ''' <summary>
    ''' Runs on every activation, e.g. returning from a guest edit window, so the grid is refreshed
    ''' and the filters are reset each time.
    ''' </summary>
    Private Sub frmGuestSearch_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ShowAll()
    End Sub
End Class
