' Edits or creates one event type through a bizEventType, binding a text box to its description
' field. ShowForm must run first: it loads or creates the record, binds, shows, then sets bLoaded.
' Save errors raised as CPUException appear in a message box and leave the form open.
Imports CPUFramework
Imports EventManagementBizObjects

Public Class frmEventTypeEdit

    Private objEventType As New bizEventType
    Private bLoaded As Boolean = False

    Public Sub ShowForm(EventTypeId As Long)
        Tag = EventTypeId

        If EventTypeId = 0 Then
            objEventType.CreateNew()
        Else
            objEventType.Load(EventTypeId)
        End If

        SetUpControls()

        Show()
        bLoaded = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Save()
        Catch ex As CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            objEventType.Delete()
            Me.Close()
        Catch ex As CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub SetUpControls()
        ' Binding Text a second time would throw, so only the first setup adds it.
        If (bLoaded = False) Then
            txtEventType.DataBindings.Add("Text", objEventType.PrimaryTableObject, objEventType.FieldName(bizEventType.FieldEnum.vchEventTypeDesc))
        End If
    End Sub


    Private Sub Save()
        ' Pushes the text box value into the bound row before saving, since a binding normally
        ' writes back only on validation.
        Me.BindingContext(objEventType.PrimaryTableObject).EndCurrentEdit()
        objEventType.Save()
        Me.Close()
        frmMain.ShowEventTypeList()
    End Sub

End Class
