<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuestSearch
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
        Me.gLstGuests = New System.Windows.Forms.DataGridView()
        Me.grpSearchPerField = New System.Windows.Forms.GroupBox()
        Me.tblSearchPerField = New System.Windows.Forms.TableLayoutPanel()
        Me.lblEventNameCaption = New System.Windows.Forms.Label()
        Me.lblFirstNameCaption = New System.Windows.Forms.Label()
        Me.lblLastNameCaption = New System.Windows.Forms.Label()
        Me.lblEmailAddressCaption = New System.Windows.Forms.Label()
        Me.lblResponseCaption = New System.Windows.Forms.Label()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.lstEventName = New System.Windows.Forms.ComboBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.lstResponse = New System.Windows.Forms.ComboBox()
        Me.grpSearchAllFields = New System.Windows.Forms.GroupBox()
        Me.tblSearchAllFields = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSearchAllFieldsCaption = New System.Windows.Forms.Label()
        Me.txtSearchAllFields = New System.Windows.Forms.TextBox()
        Me.btnSearchAllFields = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        CType(Me.gLstGuests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchPerField.SuspendLayout()
        Me.tblSearchPerField.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.grpSearchAllFields.SuspendLayout()
        Me.tblSearchAllFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.Controls.Add(Me.gLstGuests, 0, 1)
        Me.tblMain.Controls.Add(Me.grpSearchPerField, 0, 0)
        Me.tblMain.Controls.Add(Me.grpSearchAllFields, 1, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Size = New System.Drawing.Size(845, 649)
        Me.tblMain.TabIndex = 0
        '
        'gLstGuests
        '
        Me.gLstGuests.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gLstGuests, 2)
        Me.gLstGuests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gLstGuests.Location = New System.Drawing.Point(3, 327)
        Me.gLstGuests.Name = "gLstGuests"
        Me.gLstGuests.Size = New System.Drawing.Size(839, 319)
        Me.gLstGuests.TabIndex = 2
        '
        'grpSearchPerField
        '
        Me.grpSearchPerField.Controls.Add(Me.tblSearchPerField)
        Me.grpSearchPerField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSearchPerField.Location = New System.Drawing.Point(3, 3)
        Me.grpSearchPerField.Name = "grpSearchPerField"
        Me.grpSearchPerField.Size = New System.Drawing.Size(295, 318)
        Me.grpSearchPerField.TabIndex = 0
        Me.grpSearchPerField.TabStop = False
        Me.grpSearchPerField.Text = "Search Per Field"
        '
        'tblSearchPerField
        '
        Me.tblSearchPerField.ColumnCount = 2
        Me.tblSearchPerField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchPerField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchPerField.Controls.Add(Me.lblEventNameCaption, 0, 0)
        Me.tblSearchPerField.Controls.Add(Me.lblFirstNameCaption, 0, 1)
        Me.tblSearchPerField.Controls.Add(Me.lblLastNameCaption, 0, 2)
        Me.tblSearchPerField.Controls.Add(Me.lblEmailAddressCaption, 0, 3)
        Me.tblSearchPerField.Controls.Add(Me.lblResponseCaption, 0, 4)
        Me.tblSearchPerField.Controls.Add(Me.tblButtons, 1, 5)
        Me.tblSearchPerField.Controls.Add(Me.lstEventName, 1, 0)
        Me.tblSearchPerField.Controls.Add(Me.txtFirstName, 1, 1)
        Me.tblSearchPerField.Controls.Add(Me.txtLastName, 1, 2)
        Me.tblSearchPerField.Controls.Add(Me.txtEmailAddress, 1, 3)
        Me.tblSearchPerField.Controls.Add(Me.lstResponse, 1, 4)
        Me.tblSearchPerField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSearchPerField.Location = New System.Drawing.Point(3, 16)
        Me.tblSearchPerField.Name = "tblSearchPerField"
        Me.tblSearchPerField.RowCount = 6
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblSearchPerField.Size = New System.Drawing.Size(289, 299)
        Me.tblSearchPerField.TabIndex = 0
        '
        'lblEventNameCaption
        '
        Me.lblEventNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventNameCaption.AutoSize = True
        Me.lblEventNameCaption.Location = New System.Drawing.Point(3, 18)
        Me.lblEventNameCaption.Name = "lblEventNameCaption"
        Me.lblEventNameCaption.Size = New System.Drawing.Size(66, 13)
        Me.lblEventNameCaption.TabIndex = 0
        Me.lblEventNameCaption.Text = "Event Name"
        '
        'lblFirstNameCaption
        '
        Me.lblFirstNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirstNameCaption.AutoSize = True
        Me.lblFirstNameCaption.Location = New System.Drawing.Point(3, 67)
        Me.lblFirstNameCaption.Name = "lblFirstNameCaption"
        Me.lblFirstNameCaption.Size = New System.Drawing.Size(57, 13)
        Me.lblFirstNameCaption.TabIndex = 2
        Me.lblFirstNameCaption.Text = "First Name"
        '
        'lblLastNameCaption
        '
        Me.lblLastNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastNameCaption.AutoSize = True
        Me.lblLastNameCaption.Location = New System.Drawing.Point(3, 116)
        Me.lblLastNameCaption.Name = "lblLastNameCaption"
        Me.lblLastNameCaption.Size = New System.Drawing.Size(58, 13)
        Me.lblLastNameCaption.TabIndex = 4
        Me.lblLastNameCaption.Text = "Last Name"
        '
        'lblEmailAddressCaption
        '
        Me.lblEmailAddressCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmailAddressCaption.AutoSize = True
        Me.lblEmailAddressCaption.Location = New System.Drawing.Point(3, 165)
        Me.lblEmailAddressCaption.Name = "lblEmailAddressCaption"
        Me.lblEmailAddressCaption.Size = New System.Drawing.Size(73, 13)
        Me.lblEmailAddressCaption.TabIndex = 6
        Me.lblEmailAddressCaption.Text = "Email Address"
        '
        'lblResponseCaption
        '
        Me.lblResponseCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblResponseCaption.AutoSize = True
        Me.lblResponseCaption.Location = New System.Drawing.Point(3, 214)
        Me.lblResponseCaption.Name = "lblResponseCaption"
        Me.lblResponseCaption.Size = New System.Drawing.Size(55, 13)
        Me.lblResponseCaption.TabIndex = 8
        Me.lblResponseCaption.Text = "Response"
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblButtons.ColumnCount = 3
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tblButtons.Controls.Add(Me.btnSearch, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnShowAll, 1, 0)
        Me.tblButtons.Controls.Add(Me.btnNew, 2, 0)
        Me.tblButtons.Location = New System.Drawing.Point(98, 248)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.Size = New System.Drawing.Size(188, 26)
        Me.tblButtons.TabIndex = 5
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(3, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(64, 20)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.Location = New System.Drawing.Point(73, 3)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(64, 20)
        Me.btnShowAll.TabIndex = 1
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(143, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(42, 20)
        Me.btnNew.TabIndex = 2
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'lstEventName
        '
        Me.lstEventName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstEventName.FormattingEnabled = True
        Me.lstEventName.Location = New System.Drawing.Point(82, 14)
        Me.lstEventName.Name = "lstEventName"
        Me.lstEventName.Size = New System.Drawing.Size(121, 21)
        Me.lstEventName.TabIndex = 0
        '
        'txtFirstName
        '
        Me.txtFirstName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFirstName.Location = New System.Drawing.Point(82, 63)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(121, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLastName.Location = New System.Drawing.Point(82, 112)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(121, 20)
        Me.txtLastName.TabIndex = 2
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEmailAddress.Location = New System.Drawing.Point(82, 161)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(121, 20)
        Me.txtEmailAddress.TabIndex = 3
        '
        'lstResponse
        '
        Me.lstResponse.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstResponse.FormattingEnabled = True
        Me.lstResponse.Location = New System.Drawing.Point(82, 210)
        Me.lstResponse.Name = "lstResponse"
        Me.lstResponse.Size = New System.Drawing.Size(121, 21)
        Me.lstResponse.TabIndex = 4
        '
        'grpSearchAllFields
        '
        Me.grpSearchAllFields.Controls.Add(Me.tblSearchAllFields)
        Me.grpSearchAllFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSearchAllFields.Location = New System.Drawing.Point(304, 3)
        Me.grpSearchAllFields.Name = "grpSearchAllFields"
        Me.grpSearchAllFields.Size = New System.Drawing.Size(538, 318)
        Me.grpSearchAllFields.TabIndex = 1
        Me.grpSearchAllFields.TabStop = False
        Me.grpSearchAllFields.Text = "Search All Fields"
        '
        'tblSearchAllFields
        '
        Me.tblSearchAllFields.ColumnCount = 2
        Me.tblSearchAllFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchAllFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAllFields.Controls.Add(Me.lblSearchAllFieldsCaption, 0, 0)
        Me.tblSearchAllFields.Controls.Add(Me.txtSearchAllFields, 1, 0)
        Me.tblSearchAllFields.Controls.Add(Me.btnSearchAllFields, 1, 1)
        Me.tblSearchAllFields.Location = New System.Drawing.Point(3, 16)
        Me.tblSearchAllFields.Name = "tblSearchAllFields"
        Me.tblSearchAllFields.RowCount = 2
        Me.tblSearchAllFields.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSearchAllFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAllFields.Size = New System.Drawing.Size(538, 302)
        Me.tblSearchAllFields.TabIndex = 0
        '
        'lblSearchAllFieldsCaption
        '
        Me.lblSearchAllFieldsCaption.AutoSize = True
        Me.lblSearchAllFieldsCaption.Location = New System.Drawing.Point(3, 0)
        Me.lblSearchAllFieldsCaption.Name = "lblSearchAllFieldsCaption"
        Me.lblSearchAllFieldsCaption.Size = New System.Drawing.Size(85, 13)
        Me.lblSearchAllFieldsCaption.TabIndex = 0
        Me.lblSearchAllFieldsCaption.Text = "Search All Fields"
        '
        'txtSearchAllFields
        '
        Me.txtSearchAllFields.Location = New System.Drawing.Point(94, 3)
        Me.txtSearchAllFields.Name = "txtSearchAllFields"
        Me.txtSearchAllFields.Size = New System.Drawing.Size(100, 20)
        Me.txtSearchAllFields.TabIndex = 0
        '
        'btnSearchAllFields
        '
        Me.btnSearchAllFields.Location = New System.Drawing.Point(94, 29)
        Me.btnSearchAllFields.Name = "btnSearchAllFields"
        Me.btnSearchAllFields.Size = New System.Drawing.Size(75, 23)
        Me.btnSearchAllFields.TabIndex = 1
        Me.btnSearchAllFields.Text = "Search"
        Me.btnSearchAllFields.UseVisualStyleBackColor = True
        '
        'frmGuestSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(845, 649)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmGuestSearch"
        Me.Text = "Guest Search"
        Me.tblMain.ResumeLayout(False)
        CType(Me.gLstGuests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchPerField.ResumeLayout(False)
        Me.tblSearchPerField.ResumeLayout(False)
        Me.tblSearchPerField.PerformLayout()
        Me.tblButtons.ResumeLayout(False)
        Me.grpSearchAllFields.ResumeLayout(False)
        Me.tblSearchAllFields.ResumeLayout(False)
        Me.tblSearchAllFields.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents gLstGuests As DataGridView
    Friend WithEvents grpSearchPerField As GroupBox
    Friend WithEvents tblSearchPerField As TableLayoutPanel
    Friend WithEvents grpSearchAllFields As GroupBox
    Friend WithEvents tblSearchAllFields As TableLayoutPanel
    Friend WithEvents lblEventNameCaption As Label
    Friend WithEvents lblFirstNameCaption As Label
    Friend WithEvents lblLastNameCaption As Label
    Friend WithEvents lblEmailAddressCaption As Label
    Friend WithEvents lblResponseCaption As Label
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnShowAll As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents lstEventName As ComboBox
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents txtEmailAddress As TextBox
    Friend WithEvents lblSearchAllFieldsCaption As Label
    Friend WithEvents txtSearchAllFields As TextBox
    Friend WithEvents btnSearchAllFields As Button
    Friend WithEvents lstResponse As ComboBox
End Class
