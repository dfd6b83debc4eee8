<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocationSearch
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
        Me.gLstLocation = New System.Windows.Forms.DataGridView()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.lblLocationNameCaption = New System.Windows.Forms.Label()
        Me.txtLocationName = New System.Windows.Forms.TextBox()
        Me.tblMain.SuspendLayout()
        CType(Me.gLstLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.13393!))
        Me.tblMain.Controls.Add(Me.gLstLocation, 0, 2)
        Me.tblMain.Controls.Add(Me.tblButtons, 1, 1)
        Me.tblMain.Controls.Add(Me.lblLocationNameCaption, 0, 0)
        Me.tblMain.Controls.Add(Me.txtLocationName, 1, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 3
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.018568!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.98143!))
        Me.tblMain.Size = New System.Drawing.Size(448, 450)
        Me.tblMain.TabIndex = 0
        '
        'gLstLocation
        '
        Me.gLstLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gLstLocation, 2)
        Me.gLstLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gLstLocation.Location = New System.Drawing.Point(3, 89)
        Me.gLstLocation.Name = "gLstLocation"
        Me.gLstLocation.Size = New System.Drawing.Size(442, 358)
        Me.gLstLocation.TabIndex = 3
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblButtons.ColumnCount = 3
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.tblButtons.Controls.Add(Me.btnSearch, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnShowAll, 1, 0)
        Me.tblButtons.Controls.Add(Me.btnNew, 2, 0)
        Me.tblButtons.Location = New System.Drawing.Point(153, 53)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.Size = New System.Drawing.Size(292, 30)
        Me.tblButtons.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(3, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.Location = New System.Drawing.Point(86, 3)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 23)
        Me.btnShowAll.TabIndex = 1
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(169, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 2
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'lblLocationNameCaption
        '
        Me.lblLocationNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLocationNameCaption.AutoSize = True
        Me.lblLocationNameCaption.Location = New System.Drawing.Point(3, 18)
        Me.lblLocationNameCaption.Name = "lblLocationNameCaption"
        Me.lblLocationNameCaption.Size = New System.Drawing.Size(79, 13)
        Me.lblLocationNameCaption.TabIndex = 0
        Me.lblLocationNameCaption.Text = "Location Name"
        '
        'txtLocationName
        '
        Me.txtLocationName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtLocationName.Location = New System.Drawing.Point(88, 15)
        Me.txtLocationName.Name = "txtLocationName"
        Me.txtLocationName.Size = New System.Drawing.Size(210, 20)
        Me.txtLocationName.TabIndex = 1
        '
        'frmLocationSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(448, 450)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmLocationSearch"
        Me.Text = "Location Search"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        CType(Me.gLstLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents gLstLocation As DataGridView
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnShowAll As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents lblLocationNameCaption As Label
    Friend WithEvents txtLocationName As TextBox
End Class
