<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEventSearch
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
        Me.gLstEvents = New System.Windows.Forms.DataGridView()
        Me.grpSearchByField = New System.Windows.Forms.GroupBox()
        Me.tblSearchPerField = New System.Windows.Forms.TableLayoutPanel()
        Me.lblEventTypeCaption = New System.Windows.Forms.Label()
        Me.lblClientNameCaption = New System.Windows.Forms.Label()
        Me.lblEventDescCaption = New System.Windows.Forms.Label()
        Me.lblLocationNameCaption = New System.Windows.Forms.Label()
        Me.lblEventDateCaption = New System.Windows.Forms.Label()
        Me.lstClientName = New System.Windows.Forms.ComboBox()
        Me.txtEventName = New System.Windows.Forms.TextBox()
        Me.dtEventDate = New System.Windows.Forms.DateTimePicker()
        Me.lstLocationName = New System.Windows.Forms.ComboBox()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSearchPerField = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.lstEventType = New System.Windows.Forms.ComboBox()
        Me.grpSearchAllFields = New System.Windows.Forms.GroupBox()
        Me.tblSearchAllFields = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSearchAlFields = New System.Windows.Forms.TextBox()
        Me.lblSearchAllFields = New System.Windows.Forms.Label()
        Me.btnSearchAllFields = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        CType(Me.gLstEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchByField.SuspendLayout()
        Me.tblSearchPerField.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.grpSearchAllFields.SuspendLayout()
        Me.tblSearchAllFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Controls.Add(Me.gLstEvents, 0, 1)
        Me.tblMain.Controls.Add(Me.grpSearchByField, 0, 0)
        Me.tblMain.Controls.Add(Me.grpSearchAllFields, 1, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Size = New System.Drawing.Size(835, 660)
        Me.tblMain.TabIndex = 0
        '
        'gLstEvents
        '
        Me.gLstEvents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gLstEvents, 2)
        Me.gLstEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gLstEvents.Location = New System.Drawing.Point(3, 333)
        Me.gLstEvents.Name = "gLstEvents"
        Me.gLstEvents.Size = New System.Drawing.Size(829, 324)
        Me.gLstEvents.TabIndex = 0
        '
        'grpSearchByField
        '
        Me.grpSearchByField.Controls.Add(Me.tblSearchPerField)
        Me.grpSearchByField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSearchByField.Location = New System.Drawing.Point(3, 3)
        Me.grpSearchByField.Name = "grpSearchByField"
        Me.grpSearchByField.Size = New System.Drawing.Size(411, 324)
        Me.grpSearchByField.TabIndex = 0
        Me.grpSearchByField.TabStop = False
        Me.grpSearchByField.Text = "Search Per Field"
        '
        'tblSearchPerField
        '
        Me.tblSearchPerField.ColumnCount = 2
        Me.tblSearchPerField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchPerField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchPerField.Controls.Add(Me.lblEventTypeCaption, 0, 2)
        Me.tblSearchPerField.Controls.Add(Me.lblClientNameCaption, 0, 0)
        Me.tblSearchPerField.Controls.Add(Me.lblEventDescCaption, 0, 1)
        Me.tblSearchPerField.Controls.Add(Me.lblLocationNameCaption, 0, 3)
        Me.tblSearchPerField.Controls.Add(Me.lblEventDateCaption, 0, 4)
        Me.tblSearchPerField.Controls.Add(Me.lstClientName, 1, 0)
        Me.tblSearchPerField.Controls.Add(Me.txtEventName, 1, 1)
        Me.tblSearchPerField.Controls.Add(Me.dtEventDate, 1, 4)
        Me.tblSearchPerField.Controls.Add(Me.lstLocationName, 1, 3)
        Me.tblSearchPerField.Controls.Add(Me.tblButtons, 1, 5)
        Me.tblSearchPerField.Controls.Add(Me.lstEventType, 1, 2)
        Me.tblSearchPerField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSearchPerField.Location = New System.Drawing.Point(3, 16)
        Me.tblSearchPerField.Name = "tblSearchPerField"
        Me.tblSearchPerField.RowCount = 6
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSearchPerField.Size = New System.Drawing.Size(405, 305)
        Me.tblSearchPerField.TabIndex = 0
        '
        'lblEventTypeCaption
        '
        Me.lblEventTypeCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventTypeCaption.AutoSize = True
        Me.lblEventTypeCaption.Location = New System.Drawing.Point(3, 123)
        Me.lblEventTypeCaption.Name = "lblEventTypeCaption"
        Me.lblEventTypeCaption.Size = New System.Drawing.Size(90, 13)
        Me.lblEventTypeCaption.TabIndex = 4
        Me.lblEventTypeCaption.Text = "Event Type Desc"
        '
        'lblClientNameCaption
        '
        Me.lblClientNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblClientNameCaption.AutoSize = True
        Me.lblClientNameCaption.Location = New System.Drawing.Point(3, 19)
        Me.lblClientNameCaption.Name = "lblClientNameCaption"
        Me.lblClientNameCaption.Size = New System.Drawing.Size(64, 13)
        Me.lblClientNameCaption.TabIndex = 0
        Me.lblClientNameCaption.Text = "Client Name"
        '
        'lblEventDescCaption
        '
        Me.lblEventDescCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventDescCaption.AutoSize = True
        Me.lblEventDescCaption.Location = New System.Drawing.Point(3, 71)
        Me.lblEventDescCaption.Name = "lblEventDescCaption"
        Me.lblEventDescCaption.Size = New System.Drawing.Size(63, 13)
        Me.lblEventDescCaption.TabIndex = 2
        Me.lblEventDescCaption.Text = "Event Desc"
        '
        'lblLocationNameCaption
        '
        Me.lblLocationNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLocationNameCaption.AutoSize = True
        Me.lblLocationNameCaption.Location = New System.Drawing.Point(3, 175)
        Me.lblLocationNameCaption.Name = "lblLocationNameCaption"
        Me.lblLocationNameCaption.Size = New System.Drawing.Size(76, 13)
        Me.lblLocationNameCaption.TabIndex = 6
        Me.lblLocationNameCaption.Text = "Location Desc"
        '
        'lblEventDateCaption
        '
        Me.lblEventDateCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventDateCaption.AutoSize = True
        Me.lblEventDateCaption.Location = New System.Drawing.Point(3, 227)
        Me.lblEventDateCaption.Name = "lblEventDateCaption"
        Me.lblEventDateCaption.Size = New System.Drawing.Size(61, 13)
        Me.lblEventDateCaption.TabIndex = 8
        Me.lblEventDateCaption.Text = "Event Date"
        '
        'lstClientName
        '
        Me.lstClientName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstClientName.FormattingEnabled = True
        Me.lstClientName.Location = New System.Drawing.Point(99, 15)
        Me.lstClientName.Name = "lstClientName"
        Me.lstClientName.Size = New System.Drawing.Size(183, 21)
        Me.lstClientName.TabIndex = 1
        '
        'txtEventName
        '
        Me.txtEventName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEventName.Location = New System.Drawing.Point(99, 68)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Size = New System.Drawing.Size(183, 20)
        Me.txtEventName.TabIndex = 3
        '
        'dtEventDate
        '
        Me.dtEventDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtEventDate.Checked = False
        Me.dtEventDate.CustomFormat = "MM/dd/yyyy - hh:mm tt"
        Me.dtEventDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtEventDate.Location = New System.Drawing.Point(99, 224)
        Me.dtEventDate.MinDate = New Date(1901, 1, 1, 0, 0, 0, 0)
        Me.dtEventDate.Name = "dtEventDate"
        Me.dtEventDate.Size = New System.Drawing.Size(183, 20)
        Me.dtEventDate.TabIndex = 9
        '
        'lstLocationName
        '
        Me.lstLocationName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstLocationName.FormattingEnabled = True
        Me.lstLocationName.Location = New System.Drawing.Point(99, 171)
        Me.lstLocationName.Name = "lstLocationName"
        Me.lstLocationName.Size = New System.Drawing.Size(183, 21)
        Me.lstLocationName.TabIndex = 7
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblButtons.ColumnCount = 3
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.tblButtons.Controls.Add(Me.btnSearchPerField, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnShowAll, 1, 0)
        Me.tblButtons.Controls.Add(Me.btnNew, 2, 0)
        Me.tblButtons.Location = New System.Drawing.Point(202, 263)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.Size = New System.Drawing.Size(200, 34)
        Me.tblButtons.TabIndex = 10
        '
        'btnSearchPerField
        '
        Me.btnSearchPerField.Location = New System.Drawing.Point(3, 3)
        Me.btnSearchPerField.Name = "btnSearchPerField"
        Me.btnSearchPerField.Size = New System.Drawing.Size(65, 23)
        Me.btnSearchPerField.TabIndex = 0
        Me.btnSearchPerField.Text = "Search"
        Me.btnSearchPerField.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.Location = New System.Drawing.Point(74, 3)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(65, 23)
        Me.btnShowAll.TabIndex = 1
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(145, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(52, 23)
        Me.btnNew.TabIndex = 2
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'lstEventType
        '
        Me.lstEventType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstEventType.FormattingEnabled = True
        Me.lstEventType.Location = New System.Drawing.Point(99, 119)
        Me.lstEventType.Name = "lstEventType"
        Me.lstEventType.Size = New System.Drawing.Size(183, 21)
        Me.lstEventType.TabIndex = 5
        '
        'grpSearchAllFields
        '
        Me.grpSearchAllFields.Controls.Add(Me.tblSearchAllFields)
        Me.grpSearchAllFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSearchAllFields.Location = New System.Drawing.Point(420, 3)
        Me.grpSearchAllFields.Name = "grpSearchAllFields"
        Me.grpSearchAllFields.Size = New System.Drawing.Size(412, 324)
        Me.grpSearchAllFields.TabIndex = 1
        Me.grpSearchAllFields.TabStop = False
        Me.grpSearchAllFields.Text = "Search All Fields"
        '
        'tblSearchAllFields
        '
        Me.tblSearchAllFields.ColumnCount = 2
        Me.tblSearchAllFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.39297!))
        Me.tblSearchAllFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.60703!))
        Me.tblSearchAllFields.Controls.Add(Me.txtSearchAlFields, 1, 0)
        Me.tblSearchAllFields.Controls.Add(Me.lblSearchAllFields, 0, 0)
        Me.tblSearchAllFields.Controls.Add(Me.btnSearchAllFields, 1, 1)
        Me.tblSearchAllFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSearchAllFields.Location = New System.Drawing.Point(3, 16)
        Me.tblSearchAllFields.Name = "tblSearchAllFields"
        Me.tblSearchAllFields.RowCount = 2
        Me.tblSearchAllFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tblSearchAllFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tblSearchAllFields.Size = New System.Drawing.Size(406, 305)
        Me.tblSearchAllFields.TabIndex = 0
        '
        'txtSearchAlFields
        '
        Me.txtSearchAlFields.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSearchAlFields.Location = New System.Drawing.Point(122, 15)
        Me.txtSearchAlFields.Name = "txtSearchAlFields"
        Me.txtSearchAlFields.Size = New System.Drawing.Size(122, 20)
        Me.txtSearchAlFields.TabIndex = 1
        '
        'lblSearchAllFields
        '
        Me.lblSearchAllFields.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSearchAllFields.AutoSize = True
        Me.lblSearchAllFields.Location = New System.Drawing.Point(3, 19)
        Me.lblSearchAllFields.Name = "lblSearchAllFields"
        Me.lblSearchAllFields.Size = New System.Drawing.Size(85, 13)
        Me.lblSearchAllFields.TabIndex = 0
        Me.lblSearchAllFields.Text = "Search All Fields"
        '
        'btnSearchAllFields
        '
        Me.btnSearchAllFields.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchAllFields.Location = New System.Drawing.Point(328, 54)
        Me.btnSearchAllFields.Name = "btnSearchAllFields"
        Me.btnSearchAllFields.Size = New System.Drawing.Size(75, 25)
        Me.btnSearchAllFields.TabIndex = 2
        Me.btnSearchAllFields.Text = "Search"
        Me.btnSearchAllFields.UseVisualStyleBackColor = True
        '
        'frmEventSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(835, 660)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmEventSearch"
        Me.Text = "Event Search"
        Me.tblMain.ResumeLayout(False)
        CType(Me.gLstEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchByField.ResumeLayout(False)
        Me.tblSearchPerField.ResumeLayout(False)
        Me.tblSearchPerField.PerformLayout()
        Me.tblButtons.ResumeLayout(False)
        Me.grpSearchAllFields.ResumeLayout(False)
        Me.tblSearchAllFields.ResumeLayout(False)
        Me.tblSearchAllFields.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents gLstEvents As DataGridView
    Friend WithEvents grpSearchByField As GroupBox
    Friend WithEvents tblSearchPerField As TableLayoutPanel
    Friend WithEvents grpSearchAllFields As GroupBox
    Friend WithEvents lblClientNameCaption As Label
    Friend WithEvents lblEventDescCaption As Label
    Friend WithEvents lblLocationNameCaption As Label
    Friend WithEvents lblEventDateCaption As Label
    Friend WithEvents lstClientName As ComboBox
    Friend WithEvents txtEventName As TextBox
    Friend WithEvents dtEventDate As DateTimePicker
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnSearchPerField As Button
    Friend WithEvents btnShowAll As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents tblSearchAllFields As TableLayoutPanel
    Friend WithEvents txtSearchAlFields As TextBox
    Friend WithEvents lblSearchAllFields As Label
    Friend WithEvents btnSearchAllFields As Button
    Friend WithEvents lstLocationName As ComboBox
    Friend WithEvents lblEventTypeCaption As Label
    Friend WithEvents lstEventType As ComboBox
End Class
