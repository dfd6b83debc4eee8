' Shows all event types in a grid and sends add and edit requests to the edit form through
' frmMain. The grid is reloaded from bizEventType on show, on refresh and on every activation, so
' edits saved elsewhere appear when the user returns.
Imports CPUFramework
Imports EventManagementBizObjects

Public Class frmEventType
    Private objEventType As New bizEventType

    Public Sub ShowForm()
        SetUpControls()
        Show()
    End Sub

    Private Sub btnAddEventType_Click(sender As Object, e As EventArgs) Handles btnAddEventType.Click
        ' Zero is the key the edit form treats as a new record.
        frmMain.ShowEventTypeEdit(0)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        SetUpControls()
    End Sub

    Private Sub gList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gList.CellDoubleClick
        Dim EventTypeId As Long = mdWindowsUtitlity.GetPrimaryKeyValueFromGrid(gList, objEventType.PrimaryKeyName, e.RowIndex)
        frmMain.ShowEventTypeEdit(EventTypeId)
    End Sub

    Private Sub SetUpControls()
        gList.DataSource = objEventType.GetList(False, False)
        mdGeneric.FormatGrid(gList)
    End Sub

    Private Sub frmEventType_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        SetUpControls()
    End Sub
End Class
