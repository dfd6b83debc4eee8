' Displays a report for one event: ShowForm stores the event id, Load places the report viewer in
' the layout table, and the Run button fetches a DataTable for the selected report and renders it
' into the viewer.
Imports CPUFramework

Public Class frmReport
    Dim objEvent As New EventManagementBizObjects.BizEvent
    Dim nEventId As Long = 0

    Sub ShowForm(ByVal EventId As Long)
        Me.Tag = EventId
        ' nEventId stays 0 if the form is shown without calling ShowForm.
        nEventId = EventId
        Me.Show()
    End Sub

    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Initialise form

        'Size form
        tblMain.Controls.Add(rvMain, 0, 1)
        ' The viewer sits in row 1 and spans three columns.
        tblMain.SetColumnSpan(rvMain, 3)
        rvMain.Dock = DockStyle.Fill

    End Sub

    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        LoadReport()

    End Sub

    Private Sub LoadReport()

        ' The report name is the list's current text, so an empty selection passes an empty name.
        Dim sReportName As String = lstReport.Text
        Dim dbReport As New bizReport

        Dim dt As DataTable = dbReport.RunReport(sReportName, nEventId)

        Dim rdlReport As New RdlGenerator
        rdlReport.LoadReportFromTable(rvMain, sReportName, dt, "")

    End Sub
End Class
