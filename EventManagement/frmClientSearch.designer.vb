<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientSearch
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
        Me.gListClient = New System.Windows.Forms.DataGridView()
        Me.grpSearchPerField = New System.Windows.Forms.GroupBox()
        Me.tblSearchPerField = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFirstNameCaption = New System.Windows.Forms.Label()
        Me.lblLastNameCaption = New System.Windows.Forms.Label()
        Me.lblPhoneNumberCaption = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.tblSearchButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.grpSearchAlField = New System.Windows.Forms.GroupBox()
        Me.tblSearchAnyField = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSearchAllFields = New System.Windows.Forms.TextBox()
        Me.btnSearchAllFields = New System.Windows.Forms.Button()
        Me.lblSearchAllFields = New System.Windows.Forms.Label()
        Me.tblMain.SuspendLayout()
        CType(Me.gListClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchPerField.SuspendLayout()
        Me.tblSearchPerField.SuspendLayout()
        Me.tblSearchButtons.SuspendLayout()
        Me.grpSearchAlField.SuspendLayout()
        Me.tblSearchAnyField.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.42857!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.57143!))
        Me.tblMain.Controls.Add(Me.gListClient, 0, 1)
        Me.tblMain.Controls.Add(Me.grpSearchPerField, 0, 0)
        Me.tblMain.Controls.Add(Me.grpSearchAlField, 1, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.68069!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 71.31931!))
        Me.tblMain.Size = New System.Drawing.Size(780, 652)
        Me.tblMain.TabIndex = 0
        '
        'gListClient
        '
        Me.gListClient.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gListClient, 2)
        Me.gListClient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gListClient.Location = New System.Drawing.Point(3, 189)
        Me.gListClient.Name = "gListClient"
        Me.gListClient.Size = New System.Drawing.Size(774, 460)
        Me.gListClient.TabIndex = 1
        '
        'grpSearchPerField
        '
        Me.grpSearchPerField.Controls.Add(Me.tblSearchPerField)
        Me.grpSearchPerField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSearchPerField.Location = New System.Drawing.Point(3, 3)
        Me.grpSearchPerField.Name = "grpSearchPerField"
        Me.grpSearchPerField.Size = New System.Drawing.Size(418, 180)
        Me.grpSearchPerField.TabIndex = 0
        Me.grpSearchPerField.TabStop = False
        Me.grpSearchPerField.Text = "Search Per Field"
        '
        'tblSearchPerField
        '
        Me.tblSearchPerField.ColumnCount = 2
        Me.tblSearchPerField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.51613!))
        Me.tblSearchPerField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.48387!))
        Me.tblSearchPerField.Controls.Add(Me.lblFirstNameCaption, 0, 0)
        Me.tblSearchPerField.Controls.Add(Me.lblLastNameCaption, 0, 1)
        Me.tblSearchPerField.Controls.Add(Me.lblPhoneNumberCaption, 0, 2)
        Me.tblSearchPerField.Controls.Add(Me.txtFirstName, 1, 0)
        Me.tblSearchPerField.Controls.Add(Me.txtLastName, 1, 1)
        Me.tblSearchPerField.Controls.Add(Me.txtPhoneNumber, 1, 2)
        Me.tblSearchPerField.Controls.Add(Me.tblSearchButtons, 1, 3)
        Me.tblSearchPerField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSearchPerField.Location = New System.Drawing.Point(3, 16)
        Me.tblSearchPerField.Name = "tblSearchPerField"
        Me.tblSearchPerField.RowCount = 4
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSearchPerField.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSearchPerField.Size = New System.Drawing.Size(412, 161)
        Me.tblSearchPerField.TabIndex = 0
        '
        'lblFirstNameCaption
        '
        Me.lblFirstNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirstNameCaption.AutoSize = True
        Me.lblFirstNameCaption.Location = New System.Drawing.Point(3, 6)
        Me.lblFirstNameCaption.Name = "lblFirstNameCaption"
        Me.lblFirstNameCaption.Size = New System.Drawing.Size(57, 13)
        Me.lblFirstNameCaption.TabIndex = 0
        Me.lblFirstNameCaption.Text = "First Name"
        '
        'lblLastNameCaption
        '
        Me.lblLastNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastNameCaption.AutoSize = True
        Me.lblLastNameCaption.Location = New System.Drawing.Point(3, 32)
        Me.lblLastNameCaption.Name = "lblLastNameCaption"
        Me.lblLastNameCaption.Size = New System.Drawing.Size(58, 13)
        Me.lblLastNameCaption.TabIndex = 2
        Me.lblLastNameCaption.Text = "Last Name"
        '
        'lblPhoneNumberCaption
        '
        Me.lblPhoneNumberCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPhoneNumberCaption.AutoSize = True
        Me.lblPhoneNumberCaption.Location = New System.Drawing.Point(3, 58)
        Me.lblPhoneNumberCaption.Name = "lblPhoneNumberCaption"
        Me.lblPhoneNumberCaption.Size = New System.Drawing.Size(78, 13)
        Me.lblPhoneNumberCaption.TabIndex = 4
        Me.lblPhoneNumberCaption.Text = "Phone Number"
        '
        'txtFirstName
        '
        Me.txtFirstName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFirstName.Location = New System.Drawing.Point(104, 3)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(159, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLastName.Location = New System.Drawing.Point(104, 29)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(159, 20)
        Me.txtLastName.TabIndex = 3
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPhoneNumber.Location = New System.Drawing.Point(104, 55)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(159, 20)
        Me.txtPhoneNumber.TabIndex = 5
        '
        'tblSearchButtons
        '
        Me.tblSearchButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblSearchButtons.ColumnCount = 3
        Me.tblSearchButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSearchButtons.Controls.Add(Me.btnSearch, 0, 0)
        Me.tblSearchButtons.Controls.Add(Me.btnShowAll, 1, 0)
        Me.tblSearchButtons.Controls.Add(Me.btnNew, 2, 0)
        Me.tblSearchButtons.Location = New System.Drawing.Point(163, 81)
        Me.tblSearchButtons.Name = "tblSearchButtons"
        Me.tblSearchButtons.RowCount = 1
        Me.tblSearchButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSearchButtons.Size = New System.Drawing.Size(246, 33)
        Me.tblSearchButtons.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.Location = New System.Drawing.Point(3, 7)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowAll.Location = New System.Drawing.Point(84, 7)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 23)
        Me.btnShowAll.TabIndex = 1
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.AutoSize = True
        Me.btnNew.Location = New System.Drawing.Point(168, 7)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 2
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'grpSearchAlField
        '
        Me.grpSearchAlField.Controls.Add(Me.tblSearchAnyField)
        Me.grpSearchAlField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSearchAlField.Location = New System.Drawing.Point(427, 3)
        Me.grpSearchAlField.Name = "grpSearchAlField"
        Me.grpSearchAlField.Size = New System.Drawing.Size(350, 180)
        Me.grpSearchAlField.TabIndex = 0
        Me.grpSearchAlField.TabStop = False
        Me.grpSearchAlField.Text = "Search All Fields"
        '
        'tblSearchAnyField
        '
        Me.tblSearchAnyField.AutoSize = True
        Me.tblSearchAnyField.ColumnCount = 2
        Me.tblSearchAnyField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAnyField.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAnyField.Controls.Add(Me.txtSearchAllFields, 1, 0)
        Me.tblSearchAnyField.Controls.Add(Me.btnSearchAllFields, 1, 1)
        Me.tblSearchAnyField.Controls.Add(Me.lblSearchAllFields, 0, 0)
        Me.tblSearchAnyField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSearchAnyField.Location = New System.Drawing.Point(3, 16)
        Me.tblSearchAnyField.Name = "tblSearchAnyField"
        Me.tblSearchAnyField.RowCount = 2
        Me.tblSearchAnyField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.40678!))
        Me.tblSearchAnyField.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.59322!))
        Me.tblSearchAnyField.Size = New System.Drawing.Size(344, 161)
        Me.tblSearchAnyField.TabIndex = 0
        '
        'txtSearchAllFields
        '
        Me.txtSearchAllFields.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSearchAllFields.Location = New System.Drawing.Point(175, 3)
        Me.txtSearchAllFields.Name = "txtSearchAllFields"
        Me.txtSearchAllFields.Size = New System.Drawing.Size(100, 20)
        Me.txtSearchAllFields.TabIndex = 1
        '
        'btnSearchAllFields
        '
        Me.btnSearchAllFields.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchAllFields.Location = New System.Drawing.Point(266, 26)
        Me.btnSearchAllFields.Name = "btnSearchAllFields"
        Me.btnSearchAllFields.Size = New System.Drawing.Size(75, 23)
        Me.btnSearchAllFields.TabIndex = 2
        Me.btnSearchAllFields.Text = "Search"
        Me.btnSearchAllFields.UseVisualStyleBackColor = True
        '
        'lblSearchAllFields
        '
        Me.lblSearchAllFields.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSearchAllFields.AutoSize = True
        Me.lblSearchAllFields.Location = New System.Drawing.Point(3, 5)
        Me.lblSearchAllFields.Name = "lblSearchAllFields"
        Me.lblSearchAllFields.Size = New System.Drawing.Size(85, 13)
        Me.lblSearchAllFields.TabIndex = 0
        Me.lblSearchAllFields.Text = "Search All Fields"
        '
        'frmClientSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 652)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmClientSearch"
        Me.Text = "Client Search"
        Me.tblMain.ResumeLayout(False)
        CType(Me.gListClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchPerField.ResumeLayout(False)
        Me.tblSearchPerField.ResumeLayout(False)
        Me.tblSearchPerField.PerformLayout()
        Me.tblSearchButtons.ResumeLayout(False)
        Me.tblSearchButtons.PerformLayout()
        Me.grpSearchAlField.ResumeLayout(False)
        Me.grpSearchAlField.PerformLayout()
        Me.tblSearchAnyField.ResumeLayout(False)
        Me.tblSearchAnyField.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents gListClient As DataGridView
    Friend WithEvents grpSearchPerField As GroupBox
    Friend WithEvents tblSearchPerField As TableLayoutPanel
    Friend WithEvents lblFirstNameCaption As Label
    Friend WithEvents lblLastNameCaption As Label
    Friend WithEvents lblPhoneNumberCaption As Label
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents txtPhoneNumber As TextBox
    Friend WithEvents grpSearchAlField As GroupBox
    Friend WithEvents tblSearchAnyField As TableLayoutPanel
    Friend WithEvents txtSearchAllFields As TextBox
    Friend WithEvents btnSearchAllFields As Button
    Friend WithEvents lblSearchAllFields As Label
    Friend WithEvents tblSearchButtons As TableLayoutPanel
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnShowAll As Button
    Friend WithEvents btnNew As Button
End Class
