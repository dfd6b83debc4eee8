<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClientSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClientNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLocationSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLocationNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.EventsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEventSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEventNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.EventTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEventTypeList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEventTypeNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsToolStripMenuItem, Me.LocationsToolStripMenuItem, Me.EventTypesToolStripMenuItem, Me.EventsToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(673, 24)
        Me.mnuMain.TabIndex = 0
        Me.mnuMain.Text = "MenuStrip1"
        '
        'ClientsToolStripMenuItem
        '
        Me.ClientsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClientSearch, Me.mnuClientNew})
        Me.ClientsToolStripMenuItem.Name = "ClientsToolStripMenuItem"
        Me.ClientsToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ClientsToolStripMenuItem.Text = "Clients"
        '
        'mnuClientSearch
        '
        Me.mnuClientSearch.Name = "mnuClientSearch"
        Me.mnuClientSearch.Size = New System.Drawing.Size(109, 22)
        Me.mnuClientSearch.Text = "Search"
        '
        'mnuClientNew
        '
        Me.mnuClientNew.Name = "mnuClientNew"
        Me.mnuClientNew.Size = New System.Drawing.Size(109, 22)
        Me.mnuClientNew.Text = "New"
        '
        'LocationsToolStripMenuItem
        '
        Me.LocationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLocationSearch, Me.mnuLocationNew})
        Me.LocationsToolStripMenuItem.Name = "LocationsToolStripMenuItem"
        Me.LocationsToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.LocationsToolStripMenuItem.Text = "Locations"
        '
        'mnuLocationSearch
        '
        Me.mnuLocationSearch.Name = "mnuLocationSearch"
        Me.mnuLocationSearch.Size = New System.Drawing.Size(109, 22)
        Me.mnuLocationSearch.Text = "Search"
        '
        'mnuLocationNew
        '
        Me.mnuLocationNew.Name = "mnuLocationNew"
        Me.mnuLocationNew.Size = New System.Drawing.Size(109, 22)
        Me.mnuLocationNew.Text = "New"
        '
        'EventsToolStripMenuItem
        '
        Me.EventsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEventSearch, Me.mnuEventNew})
        Me.EventsToolStripMenuItem.Name = "EventsToolStripMenuItem"
        Me.EventsToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.EventsToolStripMenuItem.Text = "Events"
        '
        'mnuEventSearch
        '
        Me.mnuEventSearch.Name = "mnuEventSearch"
        Me.mnuEventSearch.Size = New System.Drawing.Size(109, 22)
        Me.mnuEventSearch.Text = "Search"
        '
        'mnuEventNew
        '
        Me.mnuEventNew.Name = "mnuEventNew"
        Me.mnuEventNew.Size = New System.Drawing.Size(109, 22)
        Me.mnuEventNew.Text = "New"
        '
        'EventTypesToolStripMenuItem
        '
        Me.EventTypesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEventTypeList, Me.mnuEventTypeNew})
        Me.EventTypesToolStripMenuItem.Name = "EventTypesToolStripMenuItem"
        Me.EventTypesToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.EventTypesToolStripMenuItem.Text = "Event Types"
        '
        'mnuEventTypeList
        '
        Me.mnuEventTypeList.Name = "mnuEventTypeList"
        Me.mnuEventTypeList.Size = New System.Drawing.Size(180, 22)
        Me.mnuEventTypeList.Text = "List"
        '
        'mnuEventTypeNew
        '
        Me.mnuEventTypeNew.Name = "mnuEventTypeNew"
        Me.mnuEventTypeNew.Size = New System.Drawing.Size(180, 22)
        Me.mnuEventTypeNew.Text = "New"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 450)
        Me.Controls.Add(Me.mnuMain)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "Event Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As MenuStrip
    Friend WithEvents ClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuClientSearch As ToolStripMenuItem
    Friend WithEvents mnuClientNew As ToolStripMenuItem
    Friend WithEvents LocationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuLocationSearch As ToolStripMenuItem
    Friend WithEvents EventsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuLocationNew As ToolStripMenuItem
    Friend WithEvents mnuEventSearch As ToolStripMenuItem
    Friend WithEvents mnuEventNew As ToolStripMenuItem
    Friend WithEvents EventTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuEventTypeList As ToolStripMenuItem
    Friend WithEvents mnuEventTypeNew As ToolStripMenuItem
End Class
