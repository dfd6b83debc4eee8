''' <summary>
''' Edits one location record. ShowForm starts a new record when the id is 0 and otherwise loads the
''' given one, binds the name textbox to the business object's primary table, then shows the form.
''' Save and Delete close the form only when no CPUException is raised; otherwise the exception's
''' message is shown and the form stays open for correction.
''' </summary>
Public Class frmLocationEdit
    Private objLocation As New EventManagementBizObjects.BizLocation
    ''' <summary>
    ''' Set after the first ShowForm, so SetUpControls never adds a second binding to the same
    ''' textbox property.
    ''' </summary>
    Private bLoaded As Boolean = False
    Public Sub ShowForm(LocationId As Long)
        Me.Tag = LocationId
        If LocationId = 0 Then
            objLocation.CreateNew()
        Else
            objLocation.Load(LocationId)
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
            objLocation.Delete()
            Me.Close()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub SetUpControls()
        ' Adding a binding to the same Text property twice would throw, so the binding is added
        ' only once per form.
        If Not bLoaded Then
            txtLocationName.DataBindings.Add("Text", objLocation.PrimaryTableObject, objLocation.FieldName(EventManagementBizObjects.BizLocation.FieldEnum.vchLocationName))
        End If
    End Sub
    ' Save the data on the screen

    Private Sub Save()
        ' Commits the value still being edited in the textbox to the bound row; without it, the
        ' last typed change could be missing from the save.
        Me.BindingContext(objLocation.PrimaryTableObject).EndCurrentEdit()
        objLocation.Save()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
