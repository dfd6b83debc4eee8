Imports System.Text.RegularExpressions

Public Module mdWindowsUtitlity
    ''' <summary>
    ''' Headers show the column name without its lower-case prefix, words split: vchFirstName
    ''' becomes "First Name".
    ''' </summary>
    Public Sub FormatGridWithFriendlyColumnNames(grid As DataGridView)
        For Each col As DataGridViewColumn In grid.Columns
            col.HeaderText = FriendlyColumnName(col.Name)
        Next
    End Sub

    Public Function FriendlyColumnName(ColumnName As String) As String
        Dim sName As String = Regex.Replace(ColumnName, "^[a-z]+(?=[A-Z])", "")
        Return Regex.Replace(sName, "(?<=[a-z0-9])(?=[A-Z])", " ")
    End Function

    Public Sub FormatReadOnlyGrid(grid As DataGridView)
        grid.ReadOnly = True
        grid.AllowUserToAddRows = False
        grid.AllowUserToDeleteRows = False
        grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    ''' <summary>
    ''' The key of the bound row; 0 for a header row (RowIndex -1).
    ''' </summary>
    Public Function GetPrimaryKeyValueFromGrid(grid As DataGridView, KeyName As String, RowIndex As Integer) As Long
        If RowIndex < 0 Then Return 0
        Return CLng(CType(grid.Rows(RowIndex).DataBoundItem, DataRowView)(KeyName))
    End Function

    ''' <summary>
    ''' Where a form of the same type is open for the same key (its Tag, Nothing counting as 0),
    ''' the new form is disposed and the open one comes back, brought to the front.
    ''' </summary>
    Public Sub GetOpenForm(ByRef frm As Form, Optional Key As Long = 0)
        For Each frmOpen As Form In Application.OpenForms
            If frmOpen IsNot frm AndAlso frmOpen.GetType() Is frm.GetType() AndAlso CLng(If(frmOpen.Tag, 0)) = Key Then
                frm.Dispose()
                frm = frmOpen
                frmOpen.BringToFront()
                Exit Sub
            End If
        Next
    End Sub
End Module
