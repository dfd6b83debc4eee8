''' <summary>
''' Edits one event record. ShowForm either creates a new event (dated now, and tied to a client
''' when one is given) or loads an existing one, then binds the client, event type and location
''' lists, the name textbox and the date picker to the event's primary table object. Edits reach
''' objEvent through those bindings; Save commits them, closes the form and reopens the event
''' search. Framework exceptions from save or delete are shown in a message box. The guests, tables
''' and report buttons open related forms for the event id given to ShowForm.
''' </summary>
Public Class frmEventEdit
    ''' <summary>
    ''' Shared by every handler. The bindings point at its PrimaryTableObject, so ShowForm must
    ''' create or load it before SetUpControls runs.
    ''' </summary>
    Dim objEvent As New EventManagementBizObjects.BizEvent
    ''' <summary>
    ''' Set only after the first ShowForm completes. SetUpControls adds its bindings only while this
    ''' is False, so calling ShowForm again does not add the same bindings a second time.
    ''' </summary>
    Dim bLoaded As Boolean = False
    Dim nClientId As Long = 0
    ''' <summary>
    ''' Stays 0 for a new event. The guests, tables and report buttons pass it unchanged, so for a
    ''' new event they receive 0.
    ''' </summary>
    Dim nEventId As Long = 0

    Public Sub ShowForm(ClientId As Long, EventId As Long)
        Tag = EventId
        nEventId = EventId
        nClientId = ClientId
        ' An id of 0 means a new record rather than a lookup.
        If EventId = 0 Then
            objEvent.CreateNew()
            objEvent.EventDate = Date.Now()
            ' A client id of 0 or less leaves the new event's client unset.
            If ClientId > 0 Then objEvent.ClientId = nClientId
        Else
            objEvent.Load(EventId)
        End If
        SetUpControls()
        Show()
        ' Set after Show, so the SetUpControls call just above still performed its one-time
        ' binding.
        bLoaded = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Save()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            objEvent.Delete()
            ' Reached only when Delete does not throw, so a failed delete leaves the form open.
            Close()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnGuests_Click(sender As Object, e As EventArgs) Handles btnGuests.Click
        frmMain.ShowGuestSearch(nEventId)
    End Sub
    Private Sub btnTables_Click(sender As Object, e As EventArgs) Handles btnTables.Click
        ShowTableList(nEventId)
    End Sub
    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        ShowReport(nEventId)
    End Sub

    Private Sub SetUpControls()
        If bLoaded = False Then
            Dim objClient As New EventManagementBizObjects.BizClient
            Dim dtClient As DataTable = objClient.GetList(True, False)
            With lstClientName
                .DataSource = dtClient
                ' The client list shows only the first name, so two clients with the same first
                ' name look identical.
                .DisplayMember = objClient.FieldName(EventManagementBizObjects.BizClient.FieldEnum.vchFirstName)
                .ValueMember = objClient.FieldName(EventManagementBizObjects.BizClient.FieldEnum.iClientId)
                ' Binding SelectedValue writes the chosen client's id into the event's client id
                ' column.
                .DataBindings.Add("SelectedValue", objEvent.PrimaryTableObject, objEvent.FieldName(EventManagementBizObjects.BizEvent.FieldEnum.iClientId))
            End With
            txtEventName.DataBindings.Add("Text", objEvent.PrimaryTableObject, objEvent.FieldName(EventManagementBizObjects.BizEvent.FieldEnum.vchEventDesc))
            Dim objEventType As New EventManagementBizObjects.bizEventType
            Dim dtEventType As DataTable = objEventType.GetList(True, False)
            With lstEventType
                .DataSource = dtEventType
                .DisplayMember = objEventType.FieldName(EventManagementBizObjects.bizEventType.FieldEnum.vchEventTypeDesc)
                .ValueMember = objEventType.FieldName(EventManagementBizObjects.bizEventType.FieldEnum.iEventTypeId)
                .DataBindings.Add("SelectedValue", objEvent.PrimaryTableObject, objEvent.FieldName(EventManagementBizObjects.BizEvent.FieldEnum.iEventTypeId))
            End With
            Dim objLocation As New EventManagementBizObjects.BizLocation
            Dim dtLocation As DataTable = objLocation.GetList(True, False)
            With lstLocationName
                .DataSource = dtLocation
                .DisplayMember = objLocation.FieldName(EventManagementBizObjects.BizLocation.FieldEnum.vchLocationName)
                .ValueMember = objLocation.FieldName(EventManagementBizObjects.BizLocation.FieldEnum.iLocationId)
                .DataBindings.Add("SelectedValue", objEvent.PrimaryTableObject, objEvent.FieldName(EventManagementBizObjects.BizEvent.FieldEnum.iLocationId))
            End With
            dtEventDate.DataBindings.Add("Value", objEvent.PrimaryTableObject, objEvent.FieldName(EventManagementBizObjects.BizEvent.FieldEnum.dtEventDate))

        End If
    End Sub

    Private Sub Save()
        'Ensure  that any values typed into the textboxes are bound to the
        'main record source beuasethat is the one that is being saved
        BindingContext(objEvent.PrimaryTableObject).EndCurrentEdit()
        objEvent.Save()
        ' The form closes only after a successful save, because a throwing Save skips these lines.
        Close()
        frmMain.ShowEventSearch(0)
    End Sub

    Public Sub ShowTableList(EventId As Long)
        Dim frmTableSearch As Form = New frmTables
        CPUFramework.mdWindowsUtitlity.GetOpenForm(frmTableSearch, EventId)
        With CType(frmTableSearch, frmTables)
            ' Sharing this form's MDI parent opens the table list inside the same container
            ' window.
            .MdiParent = MdiParent
            .WindowState = FormWindowState.Normal
            .showForm(EventId)
        End With
    End Sub
    Private Sub ShowReport(EventId As Long)
        Dim frmFrmReport As Form = New frmReport
        ' Unlike the table list, the report form lookup is given 0 rather than the event id.
        CPUFramework.mdWindowsUtitlity.GetOpenForm(frmFrmReport, 0)
        With CType(frmFrmReport, frmReport)
            .MdiParent = MdiParent
            .WindowState = FormWindowState.Normal
            .ShowForm(EventId)
        End With
    End Sub
End Class
