' Stand-in for Microsoft.Reporting.WinForms.ReportViewer, which no package served here provides.
' It holds only the members that frmReport's designer file and CPUFramework.RdlGenerator call, and
' RefreshReport shows plainly what the loaded RDL definition says: the text boxes outside the
' table (the title) over a grid whose headers are the table's header cells and whose rows are the
' data source's rows, each column read from the field its detail cell names.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class ReportViewer
    Inherits UserControl

    Private ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
    Private ReadOnly gReport As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True,
        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}

    Public Property IsDocumentMapWidthFixed As Boolean
    Public ReadOnly Property LocalReport As New LocalReport

    Public Sub New()
        Controls.Add(gReport)
        Controls.Add(lblTitle)
    End Sub

    Public Sub RefreshReport()
        gReport.Columns.Clear()
        gReport.Rows.Clear()
        Dim oReport As XElement = LocalReport.Definition
        If oReport Is Nothing Then Exit Sub
        Dim ns As XNamespace = oReport.Name.Namespace
        Dim oTablix As XElement = oReport.Descendants(ns + "Tablix").First()

        Dim sTitles As New List(Of String)
        For Each oText In oReport.Descendants(ns + "Textbox")
            If Not oText.Ancestors(ns + "Tablix").Any() Then sTitles.Add(TextboxValue(oText, ns))
        Next
        lblTitle.Text = String.Join(Environment.NewLine, sTitles)

        Dim oRows = oTablix.Descendants(ns + "TablixRow").ToList()
        For Each oText In oRows(0).Descendants(ns + "Textbox")
            gReport.Columns.Add(oText.Attribute("Name").Value, TextboxValue(oText, ns))
        Next
        Dim sFields As New List(Of String)
        For Each oText In oRows(1).Descendants(ns + "Textbox")
            sFields.Add(Regex.Match(TextboxValue(oText, ns), "^=Fields!(\w+)\.Value$").Groups(1).Value)
        Next

        Dim sDataSetName As String = oTablix.Element(ns + "DataSetName").Value
        Dim oSource As ReportDataSource = LocalReport.DataSources.Find(Function(d) d.Name = sDataSetName)
        If oSource Is Nothing Then Exit Sub
        For Each dr As DataRow In oSource.Value.Rows
            gReport.Rows.Add(sFields.Select(Function(f) dr(f)).ToArray())
        Next
    End Sub

    Private Shared Function TextboxValue(oText As XElement, ns As XNamespace) As String
        Return oText.Descendants(ns + "Value").First().Value
    End Function
End Class

Public Class LocalReport
    Friend Definition As XElement
    Public ReadOnly Property DataSources As New List(Of ReportDataSource)

    Public Sub LoadReportDefinition(Report As TextReader)
        Definition = XElement.Load(Report)
    End Sub
End Class

Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As DataTable

    Public Sub New(Name As String, Value As DataTable)
        Me.Name = Name
        Me.Value = Value
    End Sub
End Class
