''' <summary>
''' Lists locations in a grid and opens the edit form through frmMain, passing the location id.
''' Every load or activation refills the grid with the full list.
''' </summary>
Public Class frmLocationSearch
    Private objLocation As New EventManagementBizObjects.BizLocation()

    Private Sub frmLocationSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowAll()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Search()
    End Sub
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' An id of 0 makes the edit form create a new record instead of loading one.
        frmMain.ShowLocationEdit(0)
    End Sub
    Private Sub ShowAll()
        gLstLocation.DataSource = objLocation.GetList(False, False)
        FormatGrid(gLstLocation)
    End Sub
    Private Sub gLstLocation_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gLstLocation.CellDoubleClick
        Dim LocationId As Long
        ' The id comes from the primary-key column of the double-clicked row.
        LocationId = CPUFramework.mdWindowsUtitlity.GetPrimaryKeyValueFromGrid(gLstLocation, objLocation.PrimaryKeyName, e.RowIndex)
        frmMain.ShowLocationEdit(LocationId)
    End Sub

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ShowAll()
    End Sub
    Private Sub Search()
        With objLocation
            gLstLocation.DataSource = .Search(txtLocationName.Text)
            FormatGrid(gLstLocation)
        End With
    End Sub

    ''' <summary>
    ''' Activated also fires on returning from the edit form, so saved changes appear, but any
    ''' search results are replaced by the full list.
    ''' </summary>
    Private Sub frmLocationSearch_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ShowAll()
    End Sub
End Class
