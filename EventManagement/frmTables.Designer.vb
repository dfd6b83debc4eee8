<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTables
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
        Me.gLstTables = New System.Windows.Forms.DataGridView()
        Me.btnAddTable = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        CType(Me.gLstTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 249.0!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblMain.Controls.Add(Me.gLstTables, 0, 1)
        Me.tblMain.Controls.Add(Me.btnAddTable, 0, 0)
        Me.tblMain.Controls.Add(Me.btnShowAll, 1, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.22222!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 87.77778!))
        Me.tblMain.Size = New System.Drawing.Size(339, 450)
        Me.tblMain.TabIndex = 0
        '
        'gLstTables
        '
        Me.gLstTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gLstTables, 2)
        Me.gLstTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gLstTables.Location = New System.Drawing.Point(3, 57)
        Me.gLstTables.Name = "gLstTables"
        Me.gLstTables.Size = New System.Drawing.Size(333, 390)
        Me.gLstTables.TabIndex = 2
        '
        'btnAddTable
        '
        Me.btnAddTable.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAddTable.Location = New System.Drawing.Point(3, 15)
        Me.btnAddTable.Name = "btnAddTable"
        Me.btnAddTable.Size = New System.Drawing.Size(75, 23)
        Me.btnAddTable.TabIndex = 0
        Me.btnAddTable.Text = "Add a Table"
        Me.btnAddTable.UseVisualStyleBackColor = True
        '
        'btnShowAll
        '
        Me.btnShowAll.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnShowAll.Location = New System.Drawing.Point(93, 15)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 23)
        Me.btnShowAll.TabIndex = 1
        Me.btnShowAll.Text = "Refresh"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'frmTables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(339, 450)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmTables"
        Me.Text = "Tables List"
        Me.tblMain.ResumeLayout(False)
        CType(Me.gLstTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents gLstTables As DataGridView
    Friend WithEvents btnAddTable As Button
    Friend WithEvents btnShowAll As Button
End Class
