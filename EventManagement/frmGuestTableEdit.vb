''' <summary>
''' Seats one guest of the event at a table.
''' </summary>
Public Class frmGuestTableEdit
    Private objGuestTable As New EventManagementBizObjects.bizGuestTable
    ''' <summary>
    ''' Guards SetUpControls so a repeated ShowForm on a reused window does not add a second
    ''' SelectedValue binding or rebind the list.
    ''' </summary>
    Private bLoaded As Boolean = False

    ''' <summary>
    ''' A GuestTableId of 0 starts a new row for the table.
    ''' </summary>
    Public Sub ShowForm(TableConfigId As Long, GuestTableId As Long, EventId As Long)
        ' GetOpenForm matches open windows on this Tag, so every new-row window carries 0.
        Me.Tag = GuestTableId
        If GuestTableId = 0 Then
            objGuestTable.CreateNew()
            ' Set after CreateNew, because its Load(-1) clears the row table before the new row is
            ' added; a value set earlier would be lost.
            objGuestTable.TableConfigId = TableConfigId
        Else
            objGuestTable.Load(GuestTableId)
        End If
        SetUpControls(EventId)
        Me.Show()
        bLoaded = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Pushes the combo box's current selection into the bound row, so Save sends the
            ' chosen guest.
            Me.BindingContext(objGuestTable.PrimaryTableObject).EndCurrentEdit()
            objGuestTable.Save()
            Me.Close()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            objGuestTable.Delete()
            Me.Close()
        Catch ex As CPUFramework.CPUException
            MessageBox.Show(ex.Message, "Event Management", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub SetUpControls(EventId As Long)
        If Not bLoaded Then
            Dim objGuest As New EventManagementBizObjects.BizGuest
            With lstGuest
                ' Limits the choice to guests found for EventId.
                .DataSource = objGuest.Search(EventId, 0, "", "", "", True, False)
                .DisplayMember = "vchGuestName"
                .ValueMember = objGuest.FieldName(EventManagementBizObjects.BizGuest.FieldEnum.iGuestId)
                ' Binds the selection to the row's iGuestId. ValueMember is set first, so
                ' SelectedValue holds guest ids.
                .DataBindings.Add("SelectedValue", objGuestTable.PrimaryTableObject, objGuestTable.FieldName(EventManagementBizObjects.bizGuestTable.FieldEnum.iGuestId))
            End With
        End If
    End Sub
End Class
