<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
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
        Me.rvMain = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.lblChooseReportCaption = New System.Windows.Forms.Label()
        Me.lstReport = New System.Windows.Forms.ComboBox()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'rvMain
        '
        Me.rvMain.AutoSize = True
        Me.rvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rvMain.IsDocumentMapWidthFixed = True
        Me.rvMain.Location = New System.Drawing.Point(0, 0)
        Me.rvMain.Name = "ReportViewer"
        Me.rvMain.Size = New System.Drawing.Size(396, 246)
        Me.rvMain.TabIndex = 0
        '
        'tblMain
        '
        Me.tblMain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tblMain.ColumnCount = 3
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 546.0!))
        Me.tblMain.Controls.Add(Me.lblChooseReportCaption, 0, 0)
        Me.tblMain.Controls.Add(Me.lstReport, 1, 0)
        Me.tblMain.Controls.Add(Me.btnRun, 2, 0)
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Size = New System.Drawing.Size(800, 450)
        Me.tblMain.TabIndex = 0
        '
        'lblChooseReportCaption
        '
        Me.lblChooseReportCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblChooseReportCaption.AutoSize = True
        Me.lblChooseReportCaption.Location = New System.Drawing.Point(3, 8)
        Me.lblChooseReportCaption.Name = "lblChooseReportCaption"
        Me.lblChooseReportCaption.Size = New System.Drawing.Size(78, 13)
        Me.lblChooseReportCaption.TabIndex = 0
        Me.lblChooseReportCaption.Text = "Choose Report"
        '
        'lstReport
        '
        Me.lstReport.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lstReport.FormattingEnabled = True
        Me.lstReport.Items.AddRange(New Object() {"Guest List", "Table List", "Seating List"})
        Me.lstReport.Location = New System.Drawing.Point(87, 4)
        Me.lstReport.Name = "lstReport"
        Me.lstReport.Size = New System.Drawing.Size(164, 21)
        Me.lstReport.TabIndex = 1
        '
        'btnRun
        '
        Me.btnRun.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnRun.Location = New System.Drawing.Point(257, 3)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(75, 23)
        Me.btnRun.TabIndex = 2
        Me.btnRun.Text = "Run"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmReport"
        Me.Text = "Report"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents rvMain As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents lblChooseReportCaption As Label
    Friend WithEvents lstReport As ComboBox
    Friend WithEvents btnRun As Button
End Class
