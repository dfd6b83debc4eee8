Imports EventManagementBizObjects
Imports CPUFramework
''' <summary>
''' This form edits one table record for an event and lists its guests.
''' </summary>
Public Class frmTableEdit
    ' Declare Module Objects
    Dim objTable As New BizTable
    Dim objGuestTable As New bizGuestTable

    ' Declare Module Vairables
    Private nEventId As Long = 0
    ''' <summary>
    ''' This is set only when an existing table is loaded. Save closes the form, so it is never
    ''' updated afterward.
    ''' </summary>
    Private nTableId As Long = 0
    Private bLoaded As Boolean = False

    ' Declare Constructors
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' A TableId of 0 means a new table. In that case nTableId stays 0, so the guest search and the
    ''' add-guest window both work with table 0.
    ''' </summary>
    Public Sub ShowForm(TableId As Long, EventId As Long)
        ' Set Tag and class vairables
        Tag = TableId

        ' Set Module Variables
        nEventId = EventId

        ' Check if this is a new record or existing one
        If TableId = 0 Then
            ' New Record
            objTable.CreateNew()
            ' Additional Field Initializatoin
            objTable.ClientEventId = nEventId
        Else
            ' Existing record
            nTableId = TableId
            ' Read in data.
            objTable.Load(TableId)
        End If

        ' Setup Controls, show form and set loaded to true
        SetUpControls()
        ' Show Form
        Me.Show()
        ' SetUpControls exits early once this is set, so the bindings are added only once.
        ' WinForms throws if a second binding is added to the same control property.
        bLoaded = True
    End Sub

    Private Sub gLstGuestTable_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gLstGuestTable.CellDoubleClick
        ' Parameters
        '  sender - Object that initiated event.
        '  e - Arguments.
        '
        ' Returns:

        ' Declreation Section
        Dim nGuestTableId As Long

        ' Get selected guest table id
        nGuestTableId = GetPrimaryKeyValueFromGrid(gLstGuestTable, objGuestTable.PrimaryKeyName, e.RowIndex)

        ' Show Guest Table Edit Window
        ShowGuestTableEdit(nTableId, nGuestTableId, nEventId)
    End Sub

    ''' <summary>
    ''' Only CPUException is caught and shown. Any other exception propagates to the caller.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Parameters
        '  sender - Object that initiated event.
        '  e - Arguments.
        '
        ' Returns:
        Try
            ' Save
            Save()
        Catch ex As CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub btnAddGuestToTable_Click(sender As Object, e As EventArgs) Handles btnAddGuestToTable.Click
        ' Parameters
        '  sender - Object that initiated event.
        '  e - Arguments.
        '
        ' Returns:

        ' Show add guest to table window
        ShowGuestTableEdit(nTableId, 0, nEventId)
    End Sub

    ''' <summary>
    ''' The form closes only if Delete returns without throwing.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Parameters
        '  sender - Object that initiated event.
        '  e - Arguments.
        '
        ' Returns:

        Try
            ' Delete
            objTable.Delete()

            ' Close Form
            Me.Close()

        Catch ex As CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Parameters
        '  sender - Object that initiated event.
        '  e - Arguments.
        '
        ' Returns:
        ' Close Form
        Me.Close()
    End Sub

    ''' <summary>
    ''' EndCurrentEdit pushes any value still being edited in a bound text box into the data row.
    ''' Without it, the last field changed may not be saved. If Save throws, Close is skipped and
    ''' the form stays open.
    ''' </summary>
    Public Sub Save()
        ' Parameters 
        '
        ' Returns:

        ' Commit data entry
        BindingContext(objTable.PrimaryTableObject).EndCurrentEdit()

        ' Save
        objTable.Save()

        ' Close Form
        Me.Close()
    End Sub

    Private Sub SetUpControls()
        ' Parameters
        ' 
        '
        ' Returns:

        ' Do nothing if form is already loaded and selects already set up
        If bLoaded = True Then Exit Sub

        Dim oEvent As New BizEvent

        ' Populate lstEvents
        With lstEvents
            .DataSource = oEvent.GetList(False, False)
            .DisplayMember = oEvent.FieldName(BizEvent.FieldEnum.vchEventDesc)
            .ValueMember = oEvent.FieldName(BizEvent.FieldEnum.iClientEventId)
            ' The selected event is two-way bound to the table's EventId field, so choosing an
            ' event writes it to the record.
            .DataBindings.Add("SelectedValue", objTable.PrimaryTableObject, objTable.FieldName(BizTable.fieldEnum.iClientEventId))
        End With

        ' Do not allow an event to be changed if it exists already.
        If nTableId > 0 Then
            ' Only existing tables lock the event. A new table can still pick an event, which
            ' starts as the event passed to ShowForm.
            lstEvents.Enabled = False
        End If

        ' Peforms data binds
        txtTableNumber.DataBindings.Add("Text", objTable.PrimaryTableObject, objTable.FieldName(BizTable.fieldEnum.vchTableDesc))
        txtSeats.DataBindings.Add("Text", objTable.PrimaryTableObject, objTable.FieldName(BizTable.fieldEnum.iNumSeats))

        ' Populate seats taken and available
        lblSeatsTaken.DataBindings.Add("Text", objTable.PrimaryTableObject, objTable.FieldName(BizTable.fieldEnum.iNumSeatTaken))
        lblSeatsAvailable.DataBindings.Add("Text", objTable.PrimaryTableObject, objTable.FieldName(BizTable.fieldEnum.iNumSeatsLeftatTable))

        ' Set add guest control state
        If Not objTable Is Nothing Then
            ' Only a count of exactly zero disables adding a guest.
            If objTable.NumSeatsLeftAtTable = 0 Then
                btnAddGuestToTable.Enabled = False
            Else
                btnAddGuestToTable.Enabled = True
            End If
        End If

        ' Populate gLstGuestTable
        gLstGuestTable.DataSource = objGuestTable.Search(nTableId)
        FormatGrid(gLstGuestTable)
    End Sub

    Public Sub ShowGuestTableEdit(TableConfigId As Long, GuestTableId As Long, EventId As Long)
        ' Parameters
        '
        ' Returns:
        ' Declare objects.
        Dim frm As New frmGuestTableEdit

        ' Set Parent
        frm.MdiParent = Me.MdiParent
        frm.WindowState = FormWindowState.Normal

        ' Show Form
        frm.ShowForm(TableConfigId, GuestTableId, nEventId)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Parameters
        '  sender - Object that initiated event.
        '  e - Arguments.
        '
        ' Returns:

        ' Update event data and update the data on the screen with new numbers
        RefreshData(True)
    End Sub
    Public Sub RefreshData(bReload As Boolean)
        ' Parameters
        '  bReload - True if underlying object should be reloaded.
        '
        ' Returns:

        ' Update event data and update the data on the screen with new numbers. A new table (id 0)
        ' has no saved record yet, so it is not reloaded and its unsaved entries stay.
        If bReload AndAlso nTableId > 0 Then
            objTable.Load(nTableId)
        End If

        ' Performs data binds

        ' First clear old data binds
        lblSeatsTaken.DataBindings.Clear()
        ' The old bindings must be cleared first, because adding a second binding to the same Text
        ' property throws.
        lblSeatsAvailable.DataBindings.Clear()
        ' Second, reload new data binds
        lblSeatsTaken.DataBindings.Add("Text", objTable.PrimaryTableObject, objTable.FieldName(BizTable.fieldEnum.iNumSeatTaken))
        lblSeatsAvailable.DataBindings.Add("Text", objTable.PrimaryTableObject, objTable.FieldName(BizTable.fieldEnum.iNumSeatsLeftatTable))

        ' populate guest table list.
        gLstGuestTable.DataSource = objGuestTable.Search(nTableId)
        FormatGrid(gLstGuestTable)

        ' Set add guest control state
        If Not objTable Is Nothing Then
            If objTable.NumSeatsLeftAtTable = 0 Then
                btnAddGuestToTable.Enabled = False
            Else
                btnAddGuestToTable.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs each time the form is activated, including when focus returns from a guest table
    ''' window. It rebinds the figures and re-runs the guest search without reloading the table
    ''' record, so unsaved edits are kept.
    ''' </summary>
    Private Sub RefreshData(sender As Object, e As EventArgs) Handles Me.Activated
        ' Parameters
        '  sender - Object that initiated event.
        '  e - Arguments.
        '
        ' Returns:
        RefreshData(False)
    End Sub
End Class
