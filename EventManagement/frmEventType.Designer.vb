<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEventType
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
        Me.btnAddEventType = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.gList = New System.Windows.Forms.DataGridView()
        Me.tblMain.SuspendLayout()
        CType(Me.gList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Controls.Add(Me.btnAddEventType, 0, 0)
        Me.tblMain.Controls.Add(Me.btnRefresh, 1, 0)
        Me.tblMain.Controls.Add(Me.gList, 0, 1)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Size = New System.Drawing.Size(310, 450)
        Me.tblMain.TabIndex = 0
        '
        'btnAddEventType
        '
        Me.btnAddEventType.Location = New System.Drawing.Point(3, 3)
        Me.btnAddEventType.Name = "btnAddEventType"
        Me.btnAddEventType.Size = New System.Drawing.Size(75, 23)
        Me.btnAddEventType.TabIndex = 0
        Me.btnAddEventType.Text = "Add Event Type"
        Me.btnAddEventType.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(84, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'gList
        '
        Me.gList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gList, 2)
        Me.gList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gList.Location = New System.Drawing.Point(3, 32)
        Me.gList.Name = "gList"
        Me.gList.Size = New System.Drawing.Size(304, 415)
        Me.gList.TabIndex = 2
        '
        'frmEventType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(310, 450)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmEventType"
        Me.Text = "Event Type"
        Me.tblMain.ResumeLayout(False)
        CType(Me.gList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAddEventType As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents gList As System.Windows.Forms.DataGridView
End Class
