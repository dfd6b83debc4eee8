''' <summary>
''' Edits one guest record through data binding. ShowForm either starts a new guest tied to the
''' given event or loads an existing one, then binds the controls to the guest's primary table and
''' shows the form. Save pushes pending control edits into that table and calls the guest's Save,
''' while Delete calls its Delete. Both close the form on success and show the CPUException message
''' otherwise. ShowForm must run first, because the bindings exist only after it.
''' </summary>
Public Class frmGuestEdit
    Private objGuest As New EventManagementBizObjects.BizGuest
    ''' <summary>
    ''' This is set only after the first ShowForm, so SetUpControls does not add duplicate bindings
    ''' to the same controls on a later call.
    ''' </summary>
    Private bLoaded As Boolean = False
    Private nGuestId As Long = 0
    Private nEventId As Long = 0

    Public Sub ShowForm(GuestId As Long, EventId As Long)
        Me.Tag = GuestId
        nGuestId = GuestId
        nEventId = EventId
        'load and bind
        If nGuestId = 0 Then
            objGuest.CreateNew()
            objGuest.EventId = EventId
        Else
            objGuest.Load(GuestId)
        End If
        SetUpControls()
        Me.Show()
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
            objGuest.Delete()
            Me.Close()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub
    Private Sub SetUpControls()
        If bLoaded = False Then
            Dim objEvent As New EventManagementBizObjects.BizEvent
            Dim objEvents As DataTable = objEvent.GetList(False, False)
            With lstEventName
                .DataSource = objEvents
                .DisplayMember = objEvent.FieldName(EventManagementBizObjects.BizEvent.FieldEnum.vchEventDesc)
                .ValueMember = objEvent.FieldName(EventManagementBizObjects.BizEvent.FieldEnum.iClientEventId)
                .DataBindings.Add("SelectedValue", objGuest.PrimaryTableObject, objGuest.FieldName(EventManagementBizObjects.BizGuest.FieldEnum.iClientEventId))
                ' The list still displays the guest's event through its binding, but it is
                ' disabled so the event cannot be changed from this form.
                .Enabled = False
            End With
            txtFirstName.DataBindings.Add("Text", objGuest.PrimaryTableObject, objGuest.FieldName(EventManagementBizObjects.BizGuest.FieldEnum.vchFirstName))
            txtLastName.DataBindings.Add("Text", objGuest.PrimaryTableObject, objGuest.FieldName(EventManagementBizObjects.BizGuest.FieldEnum.vchLastName))
            txtEmailAddress.DataBindings.Add("Text", objGuest.PrimaryTableObject, objGuest.FieldName(EventManagementBizObjects.BizGuest.FieldEnum.vchEmailAddress))
            Dim objResponse As New EventManagementBizObjects.BizResponse
            Dim objResponses As DataTable = objResponse.GetList(True, False)
            With lstResponse
                .DataSource = objResponses
                .DisplayMember = objResponse.FieldName(EventManagementBizObjects.BizResponse.FieldEnum.vchResponse)
                .ValueMember = objResponse.FieldName(EventManagementBizObjects.BizResponse.FieldEnum.iResponseId)
                .DataBindings.Add("SelectedValue", objGuest.PrimaryTableObject, objGuest.FieldName(EventManagementBizObjects.BizGuest.FieldEnum.iResponseId))
            End With
        End If
    End Sub

    Private Sub Save()

        ' Commits any value still being edited in a bound control to the row; without this, the
        ' last typed text may not be saved.
        Me.BindingContext.Item(objGuest.PrimaryTableObject).EndCurrentEdit()

        objGuest.Save()

        Me.Close()

    End Sub

End Class
