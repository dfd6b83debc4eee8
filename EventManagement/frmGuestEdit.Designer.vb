<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGuestEdit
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
        Me.lblEventNameCaption = New System.Windows.Forms.Label()
        Me.lblFirstNameCaption = New System.Windows.Forms.Label()
        Me.lblLastNameCaption = New System.Windows.Forms.Label()
        Me.lblEmailAddressCaption = New System.Windows.Forms.Label()
        Me.lblResponseCaption = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lstEventName = New System.Windows.Forms.ComboBox()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.lstResponse = New System.Windows.Forms.ComboBox()
        Me.tblMain.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.SuspendLayout
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblMain.Controls.Add(Me.lblEventNameCaption, 0, 0)
        Me.tblMain.Controls.Add(Me.lblFirstNameCaption, 0, 1)
        Me.tblMain.Controls.Add(Me.lblLastNameCaption, 0, 2)
        Me.tblMain.Controls.Add(Me.lblEmailAddressCaption, 0, 3)
        Me.tblMain.Controls.Add(Me.lblResponseCaption, 0, 4)
        Me.tblMain.Controls.Add(Me.txtFirstName, 1, 1)
        Me.tblMain.Controls.Add(Me.txtLastName, 1, 2)
        Me.tblMain.Controls.Add(Me.tblButtons, 1, 6)
        Me.tblMain.Controls.Add(Me.lstEventName, 1, 0)
        Me.tblMain.Controls.Add(Me.txtEmailAddress, 1, 3)
        Me.tblMain.Controls.Add(Me.lstResponse, 1, 4)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 7
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.Size = New System.Drawing.Size(338, 184)
        Me.tblMain.TabIndex = 0
        '
        'lblEventNameCaption
        '
        Me.lblEventNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEventNameCaption.AutoSize = true
        Me.lblEventNameCaption.Location = New System.Drawing.Point(3, 7)
        Me.lblEventNameCaption.Name = "lblEventNameCaption"
        Me.lblEventNameCaption.Size = New System.Drawing.Size(66, 13)
        Me.lblEventNameCaption.TabIndex = 0
        Me.lblEventNameCaption.Text = "Event Name"
        '
        'lblFirstNameCaption
        '
        Me.lblFirstNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirstNameCaption.AutoSize = true
        Me.lblFirstNameCaption.Location = New System.Drawing.Point(3, 33)
        Me.lblFirstNameCaption.Name = "lblFirstNameCaption"
        Me.lblFirstNameCaption.Size = New System.Drawing.Size(57, 13)
        Me.lblFirstNameCaption.TabIndex = 2
        Me.lblFirstNameCaption.Text = "First Name"
        '
        'lblLastNameCaption
        '
        Me.lblLastNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastNameCaption.AutoSize = true
        Me.lblLastNameCaption.Location = New System.Drawing.Point(3, 59)
        Me.lblLastNameCaption.Name = "lblLastNameCaption"
        Me.lblLastNameCaption.Size = New System.Drawing.Size(58, 13)
        Me.lblLastNameCaption.TabIndex = 4
        Me.lblLastNameCaption.Text = "Last Name"
        '
        'lblEmailAddressCaption
        '
        Me.lblEmailAddressCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmailAddressCaption.AutoSize = true
        Me.lblEmailAddressCaption.Location = New System.Drawing.Point(3, 85)
        Me.lblEmailAddressCaption.Name = "lblEmailAddressCaption"
        Me.lblEmailAddressCaption.Size = New System.Drawing.Size(73, 13)
        Me.lblEmailAddressCaption.TabIndex = 6
        Me.lblEmailAddressCaption.Text = "Email Address"
        '
        'lblResponseCaption
        '
        Me.lblResponseCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblResponseCaption.AutoSize = true
        Me.lblResponseCaption.Location = New System.Drawing.Point(3, 112)
        Me.lblResponseCaption.Name = "lblResponseCaption"
        Me.lblResponseCaption.Size = New System.Drawing.Size(55, 13)
        Me.lblResponseCaption.TabIndex = 8
        Me.lblResponseCaption.Text = "Response"
        '
        'txtFirstName
        '
        Me.txtFirstName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFirstName.Location = New System.Drawing.Point(82, 30)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(160, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLastName.Location = New System.Drawing.Point(82, 56)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(160, 20)
        Me.txtLastName.TabIndex = 2
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tblButtons.ColumnCount = 3
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.8982!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.1018!))
        Me.tblButtons.Controls.Add(Me.btnSave, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnDelete, 1, 0)
        Me.tblButtons.Controls.Add(Me.btnCancel, 2, 0)
        Me.tblButtons.Location = New System.Drawing.Point(103, 135)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblButtons.Size = New System.Drawing.Size(232, 36)
        Me.tblButtons.TabIndex = 5
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = true
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(84, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(70, 23)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = true
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(160, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = true
        '
        'lstEventName
        '
        Me.lstEventName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstEventName.FormattingEnabled = true
        Me.lstEventName.Location = New System.Drawing.Point(82, 3)
        Me.lstEventName.Name = "lstEventName"
        Me.lstEventName.Size = New System.Drawing.Size(160, 21)
        Me.lstEventName.TabIndex = 0
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEmailAddress.Location = New System.Drawing.Point(82, 82)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(160, 20)
        Me.txtEmailAddress.TabIndex = 3
        '
        'lstResponse
        '
        Me.lstResponse.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstResponse.FormattingEnabled = true
        Me.lstResponse.Items.AddRange(New Object() {"Yes", "No", "No Response"})
        Me.lstResponse.Location = New System.Drawing.Point(82, 108)
        Me.lstResponse.Name = "lstResponse"
        Me.lstResponse.Size = New System.Drawing.Size(157, 21)
        Me.lstResponse.TabIndex = 4
        '
        'frmGuestEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = true
        Me.ClientSize = New System.Drawing.Size(338, 184)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmGuestEdit"
        Me.Text = "Guest Edit"
        Me.tblMain.ResumeLayout(false)
        Me.tblMain.PerformLayout
        Me.tblButtons.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents lblLastNameCaption As Label
    Friend WithEvents lblEmailAddressCaption As Label
    Friend WithEvents lblResponseCaption As Label
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents txtEmailAddress As TextBox
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblFirstNameCaption As Label
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents lblEventNameCaption As Label
    Friend WithEvents lstEventName As ComboBox
    Friend WithEvents lstResponse As ComboBox
End Class
