<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEventEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.lblEventNameCaption = New System.Windows.Forms.Label()
        Me.lblLocationNameCaption = New System.Windows.Forms.Label()
        Me.lblEventDateCaption = New System.Windows.Forms.Label()
        Me.txtEventName = New System.Windows.Forms.TextBox()
        Me.dtEventDate = New System.Windows.Forms.DateTimePicker()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tblGuestTableButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnGuests = New System.Windows.Forms.Button()
        Me.btnTables = New System.Windows.Forms.Button()
        Me.btnReport = New System.Windows.Forms.Button()
        Me.lstLocationName = New System.Windows.Forms.ComboBox()
        Me.lblClientNameCaption = New System.Windows.Forms.Label()
        Me.lstClientName = New System.Windows.Forms.ComboBox()
        Me.lblEventTypeCaption = New System.Windows.Forms.Label()
        Me.lstEventType = New System.Windows.Forms.ComboBox()
        Me.tblMain.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.tblGuestTableButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.Controls.Add(Me.lblEventNameCaption, 0, 2)
        Me.tblMain.Controls.Add(Me.lblLocationNameCaption, 0, 4)
        Me.tblMain.Controls.Add(Me.lblEventDateCaption, 0, 5)
        Me.tblMain.Controls.Add(Me.txtEventName, 1, 2)
        Me.tblMain.Controls.Add(Me.dtEventDate, 1, 5)
        Me.tblMain.Controls.Add(Me.tblButtons, 1, 6)
        Me.tblMain.Controls.Add(Me.tblGuestTableButtons, 0, 7)
        Me.tblMain.Controls.Add(Me.lstLocationName, 1, 4)
        Me.tblMain.Controls.Add(Me.lblClientNameCaption, 0, 1)
        Me.tblMain.Controls.Add(Me.lstClientName, 1, 1)
        Me.tblMain.Controls.Add(Me.lblEventTypeCaption, 0, 3)
        Me.tblMain.Controls.Add(Me.lstEventType, 1, 3)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 8
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.Size = New System.Drawing.Size(576, 209)
        Me.tblMain.TabIndex = 0
        '
        'lblEventNameCaption
        '
        Me.lblEventNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventNameCaption.AutoSize = True
        Me.lblEventNameCaption.Location = New System.Drawing.Point(3, 33)
        Me.lblEventNameCaption.Name = "lblEventNameCaption"
        Me.lblEventNameCaption.Size = New System.Drawing.Size(66, 13)
        Me.lblEventNameCaption.TabIndex = 2
        Me.lblEventNameCaption.Text = "Event Name"
        '
        'lblLocationNameCaption
        '
        Me.lblLocationNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLocationNameCaption.AutoSize = True
        Me.lblLocationNameCaption.Location = New System.Drawing.Point(3, 87)
        Me.lblLocationNameCaption.Name = "lblLocationNameCaption"
        Me.lblLocationNameCaption.Size = New System.Drawing.Size(79, 13)
        Me.lblLocationNameCaption.TabIndex = 6
        Me.lblLocationNameCaption.Text = "Location Name"
        '
        'lblEventDateCaption
        '
        Me.lblEventDateCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventDateCaption.AutoSize = True
        Me.lblEventDateCaption.Location = New System.Drawing.Point(3, 113)
        Me.lblEventDateCaption.Name = "lblEventDateCaption"
        Me.lblEventDateCaption.Size = New System.Drawing.Size(61, 13)
        Me.lblEventDateCaption.TabIndex = 8
        Me.lblEventDateCaption.Text = "Event Date"
        '
        'txtEventName
        '
        Me.txtEventName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEventName.Location = New System.Drawing.Point(254, 30)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Size = New System.Drawing.Size(289, 20)
        Me.txtEventName.TabIndex = 3
        '
        'dtEventDate
        '
        Me.dtEventDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtEventDate.CustomFormat = "MM/dd/yyyy hh:mm tt"
        Me.dtEventDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEventDate.Location = New System.Drawing.Point(254, 110)
        Me.dtEventDate.Name = "dtEventDate"
        Me.dtEventDate.Size = New System.Drawing.Size(289, 20)
        Me.dtEventDate.TabIndex = 9
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblButtons.ColumnCount = 3
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.Controls.Add(Me.btnSave, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnDelete, 1, 0)
        Me.tblButtons.Controls.Add(Me.btnCancel, 2, 0)
        Me.tblButtons.Location = New System.Drawing.Point(329, 136)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.Size = New System.Drawing.Size(244, 33)
        Me.tblButtons.TabIndex = 10
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.AutoSize = True
        Me.btnDelete.Location = New System.Drawing.Point(84, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(165, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'tblGuestTableButtons
        '
        Me.tblGuestTableButtons.ColumnCount = 3
        Me.tblGuestTableButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblGuestTableButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblGuestTableButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblGuestTableButtons.Controls.Add(Me.btnGuests, 0, 0)
        Me.tblGuestTableButtons.Controls.Add(Me.btnTables, 1, 0)
        Me.tblGuestTableButtons.Controls.Add(Me.btnReport, 2, 0)
        Me.tblGuestTableButtons.Location = New System.Drawing.Point(3, 175)
        Me.tblGuestTableButtons.Name = "tblGuestTableButtons"
        Me.tblGuestTableButtons.RowCount = 1
        Me.tblGuestTableButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblGuestTableButtons.Size = New System.Drawing.Size(245, 36)
        Me.tblGuestTableButtons.TabIndex = 11
        '
        'btnGuests
        '
        Me.btnGuests.Location = New System.Drawing.Point(3, 3)
        Me.btnGuests.Name = "btnGuests"
        Me.btnGuests.Size = New System.Drawing.Size(75, 23)
        Me.btnGuests.TabIndex = 0
        Me.btnGuests.Text = "Guests..."
        Me.btnGuests.UseVisualStyleBackColor = True
        '
        'btnTables
        '
        Me.btnTables.Location = New System.Drawing.Point(84, 3)
        Me.btnTables.Name = "btnTables"
        Me.btnTables.Size = New System.Drawing.Size(75, 23)
        Me.btnTables.TabIndex = 1
        Me.btnTables.Text = "Tables..."
        Me.btnTables.UseVisualStyleBackColor = True
        '
        'btnReport
        '
        Me.btnReport.Location = New System.Drawing.Point(165, 3)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(75, 23)
        Me.btnReport.TabIndex = 2
        Me.btnReport.Text = "Reports..."
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'lstLocationName
        '
        Me.lstLocationName.FormattingEnabled = True
        Me.lstLocationName.Location = New System.Drawing.Point(254, 83)
        Me.lstLocationName.Name = "lstLocationName"
        Me.lstLocationName.Size = New System.Drawing.Size(289, 21)
        Me.lstLocationName.TabIndex = 7
        '
        'lblClientNameCaption
        '
        Me.lblClientNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblClientNameCaption.AutoSize = True
        Me.lblClientNameCaption.Location = New System.Drawing.Point(3, 7)
        Me.lblClientNameCaption.Name = "lblClientNameCaption"
        Me.lblClientNameCaption.Size = New System.Drawing.Size(64, 13)
        Me.lblClientNameCaption.TabIndex = 0
        Me.lblClientNameCaption.Text = "Client Name"
        '
        'lstClientName
        '
        Me.lstClientName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstClientName.FormattingEnabled = True
        Me.lstClientName.Location = New System.Drawing.Point(254, 3)
        Me.lstClientName.Name = "lstClientName"
        Me.lstClientName.Size = New System.Drawing.Size(289, 21)
        Me.lstClientName.TabIndex = 1
        '
        'lblEventTypeCaption
        '
        Me.lblEventTypeCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventTypeCaption.AutoSize = True
        Me.lblEventTypeCaption.Location = New System.Drawing.Point(3, 60)
        Me.lblEventTypeCaption.Name = "lblEventTypeCaption"
        Me.lblEventTypeCaption.Size = New System.Drawing.Size(62, 13)
        Me.lblEventTypeCaption.TabIndex = 4
        Me.lblEventTypeCaption.Text = "Event Type"
        '
        'lstEventType
        '
        Me.lstEventType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstEventType.FormattingEnabled = True
        Me.lstEventType.Location = New System.Drawing.Point(254, 56)
        Me.lstEventType.Name = "lstEventType"
        Me.lstEventType.Size = New System.Drawing.Size(289, 21)
        Me.lstEventType.TabIndex = 5
        '
        'frmEventEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(576, 209)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmEventEdit"
        Me.Text = "Edit Event"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.tblButtons.ResumeLayout(False)
        Me.tblButtons.PerformLayout()
        Me.tblGuestTableButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents lblEventNameCaption As Label
    Friend WithEvents lblLocationNameCaption As Label
    Friend WithEvents lblEventDateCaption As Label
    Friend WithEvents txtEventName As TextBox
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents tblGuestTableButtons As TableLayoutPanel
    Friend WithEvents btnGuests As Button
    Friend WithEvents btnTables As Button
    Friend WithEvents dtEventDate As DateTimePicker
    Friend WithEvents lstLocationName As ComboBox
    Friend WithEvents lblClientNameCaption As Label
    Friend WithEvents lstClientName As ComboBox
    Friend WithEvents btnReport As Button
    Friend WithEvents lblEventTypeCaption As Label
    Friend WithEvents lstEventType As ComboBox
End Class
