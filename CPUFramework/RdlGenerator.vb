Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports <xmlns="http://schemas.microsoft.com/sqlserver/reporting/2008/01/reportdefinition">
Imports <xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">

''' <summary>
''' Writes a local report definition (RDL, as in an .rdlc file) for a DataTable: the report name as
''' title, the subtitle under it when there is one, and a table with a header cell per column and
''' a detail row of its fields.
''' </summary>
Public Class RdlGenerator
    ''' <summary>
    ''' This name has to match in three places: the DataSet in the definition, the Tablix's
    ''' DataSetName and the ReportDataSource added in LoadReportFromTable; if they differ, the
    ''' viewer has no data for the table.
    ''' </summary>
    Private Const DataSetName As String = "ReportData"

    ''' <summary>
    ''' The definition is loaded first and the data source added after it. Clear removes the source
    ''' left by an earlier report on the same viewer, so only one "ReportData" source is bound.
    ''' RefreshReport then renders with both in place.
    ''' </summary>
    Public Sub LoadReportFromTable(Viewer As ReportViewer, ReportName As String, Table As DataTable, SubTitle As String)
        Viewer.LocalReport.LoadReportDefinition(New StringReader(BuildReport(ReportName, Table, SubTitle).ToString()))
        Viewer.LocalReport.DataSources.Clear()
        Viewer.LocalReport.DataSources.Add(New ReportDataSource(DataSetName, Table))
        Viewer.RefreshReport()
    End Sub

    Private Function BuildReport(ReportName As String, Table As DataTable, SubTitle As String) As XElement
        Dim oColumns = Table.Columns.Cast(Of DataColumn)().ToList()
        ' Each column gets 1.5in, with a floor of four columns. So 3 columns give "6in" and 7
        ' columns give "10.5in". InvariantCulture keeps the decimal point, so a comma-decimal
        ' culture cannot produce "10,5in".
        Dim sWidth As String = (1.5 * Math.Max(oColumns.Count, 4)).ToString(Globalization.CultureInfo.InvariantCulture) & "in"
        ' The title sits at 0in and the subtitle at 0.4in, each 0.4in tall, so the table's Top of
        ' 0.8in clears both. With an empty subtitle, the gap under the title stays.
        Dim oTitles As New List(Of XElement) From {TextBox("txtTitle", ReportName, "0in", sWidth)}
        If SubTitle <> "" Then oTitles.Add(TextBox("txtSubTitle", SubTitle, "0.4in", sWidth))

        ' Each column is emitted once in Fields, TablixColumns, both TablixRows and
        ' TablixColumnHierarchy, so the column, cell and member counts always agree. The first row
        ' member is the static header, kept with the group after it. The second is the Details
        ' group, which has no group expression and so repeats once per data row.
        Return _
        <Report>
            <DataSources>
                <DataSource Name="LocalData">
                    <ConnectionProperties>
                        <DataProvider>System.Data.DataSet</DataProvider>
                        <ConnectString>/* Local Connection */</ConnectString>
                    </ConnectionProperties>
                </DataSource>
            </DataSources>
            <DataSets>
                <DataSet Name=<%= DataSetName %>>
                    <Query>
                        <DataSourceName>LocalData</DataSourceName>
                        <CommandText>/* Local Query */</CommandText>
                    </Query>
                    <Fields>
                        <%= From c In oColumns Select
                            <Field Name=<%= c.ColumnName %>>
                                <DataField><%= c.ColumnName %></DataField>
                                <rd:TypeName><%= c.DataType.FullName %></rd:TypeName>
                            </Field> %>
                    </Fields>
                </DataSet>
            </DataSets>
            <Body>
                <ReportItems>
                    <%= oTitles %>
                    <Tablix Name="tblReport">
                        <TablixBody>
                            <TablixColumns>
                                <%= From c In oColumns Select <TablixColumn><Width>1.5in</Width></TablixColumn> %>
                            </TablixColumns>
                            <TablixRows>
                                <TablixRow>
                                    <Height>0.25in</Height>
                                    <TablixCells>
                                        <%= From c In oColumns Select Cell("hdr" & c.ColumnName, FriendlyColumnName(c.ColumnName)) %>
                                    </TablixCells>
                                </TablixRow>
                                <TablixRow>
                                    <Height>0.25in</Height>
                                    <TablixCells>
                                        <%= From c In oColumns Select Cell("fld" & c.ColumnName, "=Fields!" & c.ColumnName & ".Value") %>
                                    </TablixCells>
                                </TablixRow>
                            </TablixRows>
                        </TablixBody>
                        <TablixColumnHierarchy>
                            <TablixMembers>
                                <%= From c In oColumns Select <TablixMember/> %>
                            </TablixMembers>
                        </TablixColumnHierarchy>
                        <TablixRowHierarchy>
                            <TablixMembers>
                                <TablixMember>
                                    <KeepWithGroup>After</KeepWithGroup>
                                </TablixMember>
                                <TablixMember>
                                    <Group Name="Details"/>
                                </TablixMember>
                            </TablixMembers>
                        </TablixRowHierarchy>
                        <DataSetName><%= DataSetName %></DataSetName>
                        <Top>0.8in</Top>
                        <Height>0.5in</Height>
                        <Width><%= sWidth %></Width>
                    </Tablix>
                </ReportItems>
                <Height>1.5in</Height>
            </Body>
            <Width><%= sWidth %></Width>
            <Page>
                <PageHeight>11in</PageHeight>
                <PageWidth>8.5in</PageWidth>
            </Page>
        </Report>
    End Function

    ''' <summary>
    ''' Top is passed as Nothing, so the textbox gets no position or size of its own; the tablix
    ''' column width and row height lay it out.
    ''' </summary>
    Private Function Cell(Name As String, Value As String) As XElement
        Return <TablixCell><CellContents><%= TextBox(Name, Value, Nothing, Nothing) %></CellContents></TablixCell>
    End Function

    ''' <summary>
    ''' Value becomes the run's text. Header cells pass the friendly column name as plain text,
    ''' while detail cells pass an "=Fields!Name.Value" expression, which the report evaluates per
    ''' row.
    ''' </summary>
    Private Function TextBox(Name As String, Value As String, Top As String, Width As String) As XElement
        Dim oText As XElement =
            <Textbox Name=<%= Name %>>
                <CanGrow>true</CanGrow>
                <KeepTogether>true</KeepTogether>
                <Paragraphs>
                    <Paragraph>
                        <TextRuns>
                            <TextRun>
                                <Value><%= Value %></Value>
                            </TextRun>
                        </TextRuns>
                    </Paragraph>
                </Paragraphs>
            </Textbox>
        ' Width is added together with Top, so a caller that gives a Top must also give a Width.
        ' BuildReport passes sWidth with both title boxes.
        If Top IsNot Nothing Then oText.Add(<Top><%= Top %></Top>, <Height>0.4in</Height>, <Width><%= Width %></Width>)
        Return oText
    End Function
End Class
