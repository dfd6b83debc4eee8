''' <summary>
''' Edits one client. ShowForm loads the record for a key, or starts a blank one for key 0, then
''' binds the text boxes to its one-row table and shows the form. Save and Delete call the server
''' and then close the form. A server message comes back as a CPUException and is shown, and the
''' form stays open with its edits.
''' </summary>
Public Class frmClientEdit
    Private objClient As New EventManagementBizObjects.BizClient
    Private bLoaded As Boolean = False
    Public Sub ShowForm(ClientId As Long)
        ' The key in Tag lets GetOpenForm find a form already open for this client; a new client
        ' has key 0.
        Me.Tag = ClientId
        If ClientId = 0 Then
            objClient.CreateNew()
        Else
            objClient.Load(ClientId)
        End If
        SetUpControls()
        Me.Show()
        bLoaded = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Save()
            Me.Close()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            objClient.Delete()
            Me.Close()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the event search for this client.
    ''' </summary>
    Private Sub btnEvents_Click(sender As Object, e As EventArgs) Handles btnEvents.Click
        frmMain.ShowEventSearch(objClient.PrimaryKeyValue)
    End Sub

    Private Sub SetUpControls()
        ' Bindings are added only once, because each load refills the same DataTable; adding them
        ' again would bind the same property twice.
        If Not bLoaded Then
            txtFirstName.DataBindings.Add("Text", objClient.PrimaryTableObject, objClient.FieldName(EventManagementBizObjects.BizClient.FieldEnum.vchFirstName))
            txtLastName.DataBindings.Add("Text", objClient.PrimaryTableObject, objClient.FieldName(EventManagementBizObjects.BizClient.FieldEnum.vchLastName))
            txtPhoneNumber.DataBindings.Add("Text", objClient.PrimaryTableObject, objClient.FieldName(EventManagementBizObjects.BizClient.FieldEnum.vchPhoneNumber))
        End If
    End Sub

    Private Sub Save()
        ' Pushes the edit still pending in a text box into the row, so that Save reads the typed
        ' value.
        Me.BindingContext(objClient.PrimaryTableObject).EndCurrentEdit()
        objClient.Save()
    End Sub
End Class
