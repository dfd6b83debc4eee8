''' <summary>
''' Lists the tables of one event in a grid and opens an edit form for a new or chosen table.
''' showForm stores the event id, fills the grid on the first call, and shows the form. The grid is
''' then reloaded from the same search on every activation and on the Show All button, so changes
''' made elsewhere appear when the form regains focus.
''' </summary>
Public Class frmTables


    Private objTable As New EventManagementBizObjects.BizTable
    Private bloaded As Boolean = False
    Private nEventId As Long = 0


    Public Sub showForm(EventId As Long)

        Me.Tag = EventId

        ' A zero or negative id leaves the stored event id unchanged; it starts at 0.
        If EventId > 0 Then
            nEventId = EventId
        End If


        SetUpControls(EventId)
        Me.Show()
        bloaded = True


    End Sub


    Private Sub SetUpControls(nEventId)
        ' bloaded becomes True only after the first Show, so this fill runs once.
        If Not bloaded Then

            gLstTables.DataSource = objTable.Search(nEventId, 0)

            mdGeneric.FormatGrid(gLstTables)

        End If
    End Sub

    Private Sub btnAddTable_Click(sender As Object, e As EventArgs) Handles btnAddTable.Click
        ' Table id 0 is passed when no existing row is chosen.
        ShowTableEdit(0, nEventId)
    End Sub

    Private Sub gLstTables_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gLstTables.CellDoubleClick

        Dim nTableId As Long = CPUFramework.mdWindowsUtitlity.GetPrimaryKeyValueFromGrid(Me.gLstTables, Me.objTable.PrimaryKeyName, e.RowIndex)

        ShowTableEdit(nTableId, nEventId)

    End Sub

    Public Sub ShowTableEdit(ByVal TableId As Long, EventID As Long)
        Dim frmEdit As Form = New frmTableEdit

        CPUFramework.mdWindowsUtitlity.GetOpenForm(frmEdit, TableId)

        Dim objFrmEdit As frmTableEdit = frmEdit


        ' Sharing the MDI parent keeps the edit form inside the same container window as this
        ' list.
        objFrmEdit.MdiParent = Me.MdiParent

        objFrmEdit.WindowState = FormWindowState.Normal

        objFrmEdit.ShowForm(TableId, Me.nEventId)

    End Sub

    Public Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles Me.Activated, btnShowAll.Click

        ShowAll()

    End Sub

    Private Sub ShowAll()
        gLstTables.DataSource = objTable.Search(nEventId, 0)

        mdGeneric.FormatGrid(gLstTables)
    End Sub
End Class
