<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientEdit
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
        Me.lblFirstNameCaption = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.lblLastNameCaption = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.lblPhoneNumberCaption = New System.Windows.Forms.Label()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEvents = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblMain.Controls.Add(Me.lblFirstNameCaption, 0, 0)
        Me.tblMain.Controls.Add(Me.txtFirstName, 1, 0)
        Me.tblMain.Controls.Add(Me.lblLastNameCaption, 0, 1)
        Me.tblMain.Controls.Add(Me.txtLastName, 1, 1)
        Me.tblMain.Controls.Add(Me.lblPhoneNumberCaption, 0, 2)
        Me.tblMain.Controls.Add(Me.txtPhoneNumber, 1, 2)
        Me.tblMain.Controls.Add(Me.tblButtons, 1, 3)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 4
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.Size = New System.Drawing.Size(450, 130)
        Me.tblMain.TabIndex = 0
        '
        'lblFirstNameCaption
        '
        Me.lblFirstNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirstNameCaption.AutoSize = True
        Me.lblFirstNameCaption.Name = "lblFirstNameCaption"
        Me.lblFirstNameCaption.TabIndex = 0
        Me.lblFirstNameCaption.Text = "First Name"
        '
        'txtFirstName
        '
        Me.txtFirstName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(160, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'lblLastNameCaption
        '
        Me.lblLastNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastNameCaption.AutoSize = True
        Me.lblLastNameCaption.Name = "lblLastNameCaption"
        Me.lblLastNameCaption.TabIndex = 2
        Me.lblLastNameCaption.Text = "Last Name"
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(160, 20)
        Me.txtLastName.TabIndex = 3
        '
        'lblPhoneNumberCaption
        '
        Me.lblPhoneNumberCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPhoneNumberCaption.AutoSize = True
        Me.lblPhoneNumberCaption.Name = "lblPhoneNumberCaption"
        Me.lblPhoneNumberCaption.TabIndex = 4
        Me.lblPhoneNumberCaption.Text = "Phone Number"
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(160, 20)
        Me.txtPhoneNumber.TabIndex = 5
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblButtons.AutoSize = True
        Me.tblButtons.ColumnCount = 4
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.Controls.Add(Me.btnSave, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnDelete, 1, 0)
        Me.tblButtons.Controls.Add(Me.btnCancel, 2, 0)
        Me.tblButtons.Controls.Add(Me.btnEvents, 3, 0)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.TabIndex = 6
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnEvents
        '
        Me.btnEvents.Name = "btnEvents"
        Me.btnEvents.Size = New System.Drawing.Size(75, 23)
        Me.btnEvents.TabIndex = 3
        Me.btnEvents.Text = "Events..."
        Me.btnEvents.UseVisualStyleBackColor = True
        '
        'frmClientEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(450, 130)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmClientEdit"
        Me.Text = "Client Edit"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.tblButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents lblFirstNameCaption As Label
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents lblLastNameCaption As Label
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents lblPhoneNumberCaption As Label
    Friend WithEvents txtPhoneNumber As TextBox
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnEvents As Button
End Class
