<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCPULogin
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
        Me.lblServerCaption = New System.Windows.Forms.Label()
        Me.txtServer = New System.Windows.Forms.TextBox()
        Me.lblDatabaseCaption = New System.Windows.Forms.Label()
        Me.txtDatabase = New System.Windows.Forms.TextBox()
        Me.lblUsernameCaption = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.lblPasswordCaption = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tblMain.Controls.Add(Me.lblServerCaption, 0, 0)
        Me.tblMain.Controls.Add(Me.txtServer, 1, 0)
        Me.tblMain.Controls.Add(Me.lblDatabaseCaption, 0, 1)
        Me.tblMain.Controls.Add(Me.txtDatabase, 1, 1)
        Me.tblMain.Controls.Add(Me.lblUsernameCaption, 0, 2)
        Me.tblMain.Controls.Add(Me.txtUsername, 1, 2)
        Me.tblMain.Controls.Add(Me.lblPasswordCaption, 0, 3)
        Me.tblMain.Controls.Add(Me.txtPassword, 1, 3)
        Me.tblMain.Controls.Add(Me.tblButtons, 1, 4)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 5
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.TabIndex = 0
        '
        'lblServerCaption
        '
        Me.lblServerCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblServerCaption.AutoSize = True
        Me.lblServerCaption.Name = "lblServerCaption"
        Me.lblServerCaption.TabIndex = 0
        Me.lblServerCaption.Text = "Server"
        '
        'txtServer
        '
        Me.txtServer.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(180, 20)
        Me.txtServer.TabIndex = 1
        '
        'lblDatabaseCaption
        '
        Me.lblDatabaseCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDatabaseCaption.AutoSize = True
        Me.lblDatabaseCaption.Name = "lblDatabaseCaption"
        Me.lblDatabaseCaption.TabIndex = 2
        Me.lblDatabaseCaption.Text = "Database"
        '
        'txtDatabase
        '
        Me.txtDatabase.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(180, 20)
        Me.txtDatabase.TabIndex = 3
        '
        'lblUsernameCaption
        '
        Me.lblUsernameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUsernameCaption.AutoSize = True
        Me.lblUsernameCaption.Name = "lblUsernameCaption"
        Me.lblUsernameCaption.TabIndex = 4
        Me.lblUsernameCaption.Text = "User Name"
        '
        'txtUsername
        '
        Me.txtUsername.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(180, 20)
        Me.txtUsername.TabIndex = 5
        '
        'lblPasswordCaption
        '
        Me.lblPasswordCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPasswordCaption.AutoSize = True
        Me.lblPasswordCaption.Name = "lblPasswordCaption"
        Me.lblPasswordCaption.TabIndex = 6
        Me.lblPasswordCaption.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(180, 20)
        Me.txtPassword.TabIndex = 7
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblButtons.AutoSize = True
        Me.tblButtons.ColumnCount = 2
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.Controls.Add(Me.btnOK, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnCancel, 1, 0)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.TabIndex = 8
        '
        'btnOK
        '
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmCPULogin
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(280, 150)
        Me.Controls.Add(Me.tblMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCPULogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.tblButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents lblServerCaption As Label
    Friend WithEvents txtServer As TextBox
    Friend WithEvents lblDatabaseCaption As Label
    Friend WithEvents txtDatabase As TextBox
    Friend WithEvents lblUsernameCaption As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents lblPasswordCaption As Label
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
End Class
