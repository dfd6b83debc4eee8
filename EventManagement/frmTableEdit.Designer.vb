<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTableEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.gLstGuestTable = New System.Windows.Forms.DataGridView()
        Me.tblMain1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTabeNumberCaption = New System.Windows.Forms.Label()
        Me.lblSeatsCaption = New System.Windows.Forms.Label()
        Me.txtTableNumber = New System.Windows.Forms.TextBox()
        Me.txtSeats = New System.Windows.Forms.TextBox()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblEventNameCaption = New System.Windows.Forms.Label()
        Me.lstEvents = New System.Windows.Forms.ComboBox()
        Me.lblSeatsTakenCaption = New System.Windows.Forms.Label()
        Me.lblSeatsAvailableCaption = New System.Windows.Forms.Label()
        Me.lblSeatsTaken = New System.Windows.Forms.Label()
        Me.lblSeatsAvailable = New System.Windows.Forms.Label()
        Me.btnAddGuestToTable = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        CType(Me.gLstGuestTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblMain1.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 1
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Controls.Add(Me.gLstGuestTable, 0, 1)
        Me.tblMain.Controls.Add(Me.tblMain1, 0, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 36.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.tblMain.Size = New System.Drawing.Size(522, 450)
        Me.tblMain.TabIndex = 0
        '
        'gLstGuestTable
        '
        Me.gLstGuestTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gLstGuestTable, 2)
        Me.gLstGuestTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gLstGuestTable.Location = New System.Drawing.Point(3, 165)
        Me.gLstGuestTable.Name = "gLstGuestTable"
        Me.gLstGuestTable.Size = New System.Drawing.Size(516, 282)
        Me.gLstGuestTable.TabIndex = 1
        '
        'tblMain1
        '
        Me.tblMain1.AutoSize = True
        Me.tblMain1.ColumnCount = 3
        Me.tblMain1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 276.0!))
        Me.tblMain1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain1.Controls.Add(Me.lblTabeNumberCaption, 0, 1)
        Me.tblMain1.Controls.Add(Me.lblSeatsCaption, 0, 2)
        Me.tblMain1.Controls.Add(Me.txtTableNumber, 1, 1)
        Me.tblMain1.Controls.Add(Me.txtSeats, 1, 2)
        Me.tblMain1.Controls.Add(Me.tblButtons, 1, 5)
        Me.tblMain1.Controls.Add(Me.lblEventNameCaption, 0, 0)
        Me.tblMain1.Controls.Add(Me.lstEvents, 1, 0)
        Me.tblMain1.Controls.Add(Me.lblSeatsTakenCaption, 0, 3)
        Me.tblMain1.Controls.Add(Me.lblSeatsAvailableCaption, 0, 4)
        Me.tblMain1.Controls.Add(Me.lblSeatsTaken, 1, 3)
        Me.tblMain1.Controls.Add(Me.lblSeatsAvailable, 1, 4)
        Me.tblMain1.Controls.Add(Me.btnAddGuestToTable, 0, 5)
        Me.tblMain1.Controls.Add(Me.btnRefresh, 2, 0)
        Me.tblMain1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain1.Location = New System.Drawing.Point(3, 3)
        Me.tblMain1.Name = "tblMain1"
        Me.tblMain1.RowCount = 6
        Me.tblMain1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblMain1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblMain1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain1.Size = New System.Drawing.Size(516, 156)
        Me.tblMain1.TabIndex = 0
        '
        'lblTabeNumberCaption
        '
        Me.lblTabeNumberCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTabeNumberCaption.AutoSize = True
        Me.lblTabeNumberCaption.Location = New System.Drawing.Point(3, 35)
        Me.lblTabeNumberCaption.Name = "lblTabeNumberCaption"
        Me.lblTabeNumberCaption.Size = New System.Drawing.Size(74, 13)
        Me.lblTabeNumberCaption.TabIndex = 2
        Me.lblTabeNumberCaption.Text = "Table Number"
        '
        'lblSeatsCaption
        '
        Me.lblSeatsCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSeatsCaption.AutoSize = True
        Me.lblSeatsCaption.Location = New System.Drawing.Point(3, 61)
        Me.lblSeatsCaption.Name = "lblSeatsCaption"
        Me.lblSeatsCaption.Size = New System.Drawing.Size(34, 13)
        Me.lblSeatsCaption.TabIndex = 4
        Me.lblSeatsCaption.Text = "Seats"
        '
        'txtTableNumber
        '
        Me.txtTableNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTableNumber.Location = New System.Drawing.Point(136, 32)
        Me.txtTableNumber.Name = "txtTableNumber"
        Me.txtTableNumber.Size = New System.Drawing.Size(164, 20)
        Me.txtTableNumber.TabIndex = 1
        '
        'txtSeats
        '
        Me.txtSeats.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSeats.Location = New System.Drawing.Point(136, 58)
        Me.txtSeats.Name = "txtSeats"
        Me.txtSeats.Size = New System.Drawing.Size(164, 20)
        Me.txtSeats.TabIndex = 2
        '
        'tblButtons
        '
        Me.tblButtons.ColumnCount = 3
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 83.0!))
        Me.tblButtons.Controls.Add(Me.btnDelete, 1, 0)
        Me.tblButtons.Controls.Add(Me.btnCancel, 2, 0)
        Me.tblButtons.Controls.Add(Me.btnSave, 0, 0)
        Me.tblButtons.Location = New System.Drawing.Point(136, 124)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.Size = New System.Drawing.Size(255, 33)
        Me.tblButtons.TabIndex = 2
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(89, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(175, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblEventNameCaption
        '
        Me.lblEventNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventNameCaption.AutoSize = True
        Me.lblEventNameCaption.Location = New System.Drawing.Point(3, 8)
        Me.lblEventNameCaption.Name = "lblEventNameCaption"
        Me.lblEventNameCaption.Size = New System.Drawing.Size(66, 13)
        Me.lblEventNameCaption.TabIndex = 0
        Me.lblEventNameCaption.Text = "Event Name"
        '
        'lstEvents
        '
        Me.lstEvents.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstEvents.FormattingEnabled = True
        Me.lstEvents.Location = New System.Drawing.Point(136, 4)
        Me.lstEvents.Name = "lstEvents"
        Me.lstEvents.Size = New System.Drawing.Size(164, 21)
        Me.lstEvents.TabIndex = 0
        '
        'lblSeatsTakenCaption
        '
        Me.lblSeatsTakenCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSeatsTakenCaption.AutoSize = True
        Me.lblSeatsTakenCaption.Location = New System.Drawing.Point(3, 84)
        Me.lblSeatsTakenCaption.Name = "lblSeatsTakenCaption"
        Me.lblSeatsTakenCaption.Size = New System.Drawing.Size(68, 13)
        Me.lblSeatsTakenCaption.TabIndex = 6
        Me.lblSeatsTakenCaption.Text = "Seats Taken"
        '
        'lblSeatsAvailableCaption
        '
        Me.lblSeatsAvailableCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSeatsAvailableCaption.AutoSize = True
        Me.lblSeatsAvailableCaption.Location = New System.Drawing.Point(3, 104)
        Me.lblSeatsAvailableCaption.Name = "lblSeatsAvailableCaption"
        Me.lblSeatsAvailableCaption.Size = New System.Drawing.Size(80, 13)
        Me.lblSeatsAvailableCaption.TabIndex = 8
        Me.lblSeatsAvailableCaption.Text = "Seats Available"
        '
        'lblSeatsTaken
        '
        Me.lblSeatsTaken.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSeatsTaken.AutoSize = True
        Me.lblSeatsTaken.Location = New System.Drawing.Point(136, 84)
        Me.lblSeatsTaken.Name = "lblSeatsTaken"
        Me.lblSeatsTaken.Size = New System.Drawing.Size(0, 13)
        Me.lblSeatsTaken.TabIndex = 3
        '
        'lblSeatsAvailable
        '
        Me.lblSeatsAvailable.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSeatsAvailable.AutoSize = True
        Me.lblSeatsAvailable.Location = New System.Drawing.Point(136, 104)
        Me.lblSeatsAvailable.Name = "lblSeatsAvailable"
        Me.lblSeatsAvailable.Size = New System.Drawing.Size(0, 13)
        Me.lblSeatsAvailable.TabIndex = 4
        '
        'btnAddGuestToTable
        '
        Me.btnAddGuestToTable.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAddGuestToTable.AutoSize = True
        Me.btnAddGuestToTable.Location = New System.Drawing.Point(3, 127)
        Me.btnAddGuestToTable.Name = "btnAddGuestToTable"
        Me.btnAddGuestToTable.Size = New System.Drawing.Size(127, 26)
        Me.btnAddGuestToTable.TabIndex = 10
        Me.btnAddGuestToTable.Text = "Add A Guest To Table"
        Me.btnAddGuestToTable.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(412, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 11
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmTableEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 450)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmTableEdit"
        Me.Text = "Table Edit"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        CType(Me.gLstGuestTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblMain1.ResumeLayout(False)
        Me.tblMain1.PerformLayout()
        Me.tblButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gLstGuestTable As System.Windows.Forms.DataGridView
    Friend WithEvents tblMain1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTabeNumberCaption As System.Windows.Forms.Label
    Friend WithEvents lblSeatsCaption As System.Windows.Forms.Label
    Friend WithEvents txtTableNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtSeats As System.Windows.Forms.TextBox
    Friend WithEvents tblButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblEventNameCaption As System.Windows.Forms.Label
    Friend WithEvents lstEvents As System.Windows.Forms.ComboBox
    Friend WithEvents lblSeatsTakenCaption As System.Windows.Forms.Label
    Friend WithEvents lblSeatsAvailableCaption As System.Windows.Forms.Label
    Friend WithEvents lblSeatsTaken As System.Windows.Forms.Label
    Friend WithEvents lblSeatsAvailable As System.Windows.Forms.Label
    Friend WithEvents btnAddGuestToTable As Button
    Friend WithEvents btnRefresh As Button
End Class
