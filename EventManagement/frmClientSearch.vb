' Lists client records in a grid and opens the client edit screen for a picked or new record.
' Every search goes through the one shared BizClient, using either the name and phone boxes or the
' all-fields box, and the grid is reformatted afterwards.
Imports CPUFramework
Imports EventManagementBizObjects

Public Class frmClientSearch
    Dim objClient As New BizClient
#Region "Form Load"
    ''' <summary>
    ''' This also runs on each activation, so coming back from an edit reloads the grid but clears
    ''' any text typed in the all-fields box.
    ''' </summary>
    Private Sub frmClientSearch_Load(sender As Object, e As EventArgs) Handles Me.Load, Me.Activated
        txtSearchAllFields.Text = ""
        Search(False)
    End Sub
#End Region

#Region " Buttons "
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Search(True)
    End Sub

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        txtSearchAllFields.Text = ""
        Search(False)
    End Sub

    Private Sub btnSearchAllFields_Click(sender As Object, e As EventArgs) Handles btnSearchAllFields.Click
        Search(False)
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        frmMain.ShowClientEdit(0)
    End Sub
#End Region
#Region " List Events "
    Private Sub gListClient_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gListClient.CellDoubleClick
        ' The key column name comes from the same BizClient that filled the grid.
        Dim ClientID As Long = mdWindowsUtitlity.GetPrimaryKeyValueFromGrid(gListClient, objClient.PrimaryKeyName, e.RowIndex)
        frmMain.ShowClientEdit(ClientID)

    End Sub
#End Region
#Region " Functions "
    Private Sub Search(PerField As Boolean)
        With objClient
            If PerField Then
                gListClient.DataSource = .Search(txtFirstName.Text, txtLastName.Text, txtPhoneNumber.Text)
            Else
                gListClient.DataSource = .Search(txtSearchAllFields.Text)
            End If

            ' Formatting runs after every rebinding, in either search mode.
            FormatGrid(gListClient)
        End With
    End Sub
#End Region


End Class
