' Finds events either by separate criteria (client, location, event type, name and date) or by one
' free-text term, and shows the results in a grid. ShowForm stores the client id, binds the three
' drop-downs through SetUpControls and, for a client id above zero, runs an initial per-field
' search. A double-clicked row or the New button hands off to frmMain.ShowEventEdit with the
' stored client id. bDateChanged links the date picker to Search, so an untouched date is sent as
' the picker's MinDate.
Imports CPUFramework
Imports EventManagementBizObjects

Public Class frmEventSearch

#Region "Class level Fields"
    Private objEvent As New BizEvent
    Private nClientId As Long = 0
    Private bLoaded As Boolean = False
    ''' <summary>
    ''' Set by dtEventDate.ValueChanged and cleared at the end of every Search.
    ''' </summary>
    Private bDateChanged As Boolean = False
#End Region

    ''' <summary>
    ''' Display the form and call function to set the controls (drop-downs, etc)
    ''' </summary>
    ''' <param name="ClientId"></param>
    Public Sub ShowForm(ClientId As Long)
        nClientId = ClientId
        ' The open-form key that frmMain.ShowEventSearch looks this window up by.
        Tag = ClientId

        SetUpControls(ClientId)

        MyBase.Show()
        bLoaded = True
    End Sub

    ''' <summary>
    ''' This handler also runs on Me.Activated, so each time the form becomes active the per-field
    ''' search reruns and refreshes the grid.
    ''' </summary>
    Private Sub btnSearchPerField_Click(sender As Object, e As EventArgs) Handles btnSearchPerField.Click, Me.Activated
        Search(True)
    End Sub

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Passes 0 as the event key, where a grid double-click passes the selected row's key.
        frmMain.ShowEventEdit(nClientId, 0)
    End Sub

    Private Sub btnSearchAllFields_Click(sender As Object, e As EventArgs) Handles btnSearchAllFields.Click
        Search(False)
    End Sub

    Private Sub gLstEvents_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gLstEvents.CellDoubleClick
        Dim nkey As Long

        ' Reads the key from the clicked row's column named by objEvent.PrimaryKeyName.
        nkey = mdWindowsUtitlity.GetPrimaryKeyValueFromGrid(gLstEvents, objEvent.PrimaryKeyName, e.RowIndex)

        ' show that selected Event for edit
        frmMain.ShowEventEdit(nClientId, nkey)
    End Sub

    ''' <summary>
    ''' View all events
    ''' </summary>
    Private Sub ShowAll()
        gLstEvents.DataSource = objEvent.GetList(False, False)
        mdGeneric.FormatGrid(gLstEvents)
    End Sub

    ''' <summary>
    ''' Search by field or for "anything"
    ''' </summary>
    ''' <param name="PerField"></param>
    Public Sub Search(PerField As Boolean)

        If PerField Then
            ' Each id stays 0 when its drop-down has no selection.
            Dim nSearchClientId As Long = 0
            Dim nLocationId As Long = 0
            Dim nEventTypeId As Long = 0

            If lstClientName.SelectedValue IsNot Nothing Then
                nSearchClientId = CLng(lstClientName.SelectedValue)
            End If

            If lstLocationName.SelectedValue IsNot Nothing Then
                nLocationId = CLng(lstLocationName.SelectedValue)
            End If

            If lstEventType.SelectedValue IsNot Nothing Then
                nEventTypeId = CLng(lstEventType.SelectedValue)
            End If

            With objEvent
                ' If the user picked a date since the last search, that date is sent with its time
                ' stripped. Otherwise dtEventDate.MinDate.Date is sent, so an untouched picker
                ' showing today does not become a date criterion.
                If bDateChanged = True Then
                    gLstEvents.DataSource = .Search(nSearchClientId, nEventTypeId, nLocationId, txtEventName.Text, dtEventDate.Value.Date)
                Else
                    gLstEvents.DataSource = .Search(nSearchClientId, nEventTypeId, nLocationId, txtEventName.Text, dtEventDate.MinDate.Date)
                End If
            End With

        Else
            ' Only the free-text box is used here. The drop-downs and date are ignored, though
            ' bDateChanged is still cleared below.
            gLstEvents.DataSource = objEvent.Search(txtSearchAlFields.Text)
        End If

        mdGeneric.FormatGrid(gLstEvents)

        ' Reset so the next search, including the one on Activated, ignores the date unless the
        ' user changes it again.
        bDateChanged = False
    End Sub

    ''' <summary>
    ''' Populate the drop-downs
    ''' </summary>
    ''' <param name="clientId"></param>
    Private Sub SetUpControls(clientId As Long)

        ' The drop-downs are bound only on the first ShowForm call. Later calls just update
        ' nClientId and Tag and keep the user's current selections.
        If bLoaded = False Then
            Dim oClientFromDB As New BizClient
            Dim dt As DataTable

            'Load the Client list control using Client Name.
            With oClientFromDB
                dt = .GetList(True, False)
                With lstClientName
                    .DataSource = dt
                    .DisplayMember = oClientFromDB.FieldName(BizClient.FieldEnum.vchClientName)
                    .ValueMember = oClientFromDB.FieldName(BizClient.FieldEnum.iClientId)
                End With

            End With

            'Load the Event Type list control using Event Type Description
            Dim oEventTypeFromDB As New bizEventType
            With oEventTypeFromDB
                dt = .GetList(True, False)
                With lstEventType
                    .DataSource = dt
                    .DisplayMember = oEventTypeFromDB.FieldName(bizEventType.FieldEnum.vchEventTypeDesc)
                    .ValueMember = oEventTypeFromDB.FieldName(bizEventType.FieldEnum.iEventTypeId)
                End With
            End With

            'Load the Location list control using Location Description
            Dim oLocationFromDB As New BizLocation
            With oLocationFromDB
                dt = .GetList(True, False)
                With lstLocationName
                    .DataSource = dt
                    .DisplayMember = oLocationFromDB.FieldName(BizLocation.FieldEnum.vchLocationName)
                    .ValueMember = oLocationFromDB.FieldName(BizLocation.FieldEnum.iLocationId)
                End With
            End With

            ' Only a positive client id is preselected, and the grid is then filled right away
            ' with that client's events.
            If clientId > 0 Then
                lstClientName.SelectedValue = clientId

                Me.Search(True)
            End If
        End If
    End Sub

    Private Sub dtEventDate_ValueChanged(sender As Object, e As EventArgs) Handles dtEventDate.ValueChanged
        bDateChanged = True
    End Sub
End Class
