Imports Microsoft.Reporting.WinForms

<Collection("Program")>
Public Class ReportTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    ''' <summary>
    ''' Runs the report in the window and reads what the viewer shows: the title over the table's
    ''' header cells, then its rows.
    ''' </summary>
    Private Shared Function Run(frm As frmReport, ReportName As String) As String()
        frm.lstReport.Text = ReportName
        frm.btnRun.PerformClick()
        ' Single on the viewer and on its grid fails the test if a run leaves more than one of
        ' either, so the report can be run several times in the same form.
        Dim rvMain As ReportViewer = frm.tblMain.Controls.OfType(Of ReportViewer)().Single()
        Dim gReport As DataGridView = rvMain.Controls.OfType(Of DataGridView)().Single()
        ' The first line is the viewer's single label, which holds the title. The second joins the
        ' header texts with |, and each row joins its cell values the same way, with null cells as
        ' empty text.
        Dim sLines As New List(Of String) From {rvMain.Controls.OfType(Of Label)().Single().Text}
        sLines.Add(String.Join("|", gReport.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
        For Each oRow As DataGridViewRow In gReport.Rows
            sLines.Add(String.Join("|", oRow.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
        Next
        Return sLines.ToArray()
    End Function

    <Fact>
    Public Sub GuestTableAndSeatingListsOfTheEvent()
        Dim nEventId As Long = GuestTests.NewEvent()
        Dim nTableId As Long = SaveNew(New BizTable, "iClientEventId", nEventId, "vchTableDesc", "7", "iNumSeats", 10)
        Dim nGuestId As Long = SaveNew(New BizGuest, "iClientEventId", nEventId, "vchFirstName", "Lou", "vchLastName", "Reed",
                                       "vchEmailAddress", "lou@example.com", "iResponseId", GuestTests.ResponseId("Yes"))
        ' Max has no email and no response, which shows as two empty cells at the end of his guest
        ' list row.
        SaveNew(New BizGuest, "iClientEventId", nEventId, "vchFirstName", "Max", "vchLastName", "Zed")
        ' Only Lou is seated, at the ten-seat table.
        SaveNew(New bizGuestTable, "iTableConfigId", nTableId, "iGuestId", nGuestId)
        Dim oEvent As New BizEvent
        oEvent.Load(nEventId)
        Main.ShowEventEdit(oEvent.ClientId, nEventId)
        OpenForm(Of frmEventEdit)().btnReport.PerformClick()
        Dim frm As frmReport = OpenForm(Of frmReport)()

        Assert.Equal({"Guest List", "First Name|Last Name|Email Address|Response", "Lou|Reed|lou@example.com|Yes", "Max|Zed||"}, Run(frm, "Guest List"))
        ' One guest at a ten-seat table gives 1 seat taken and 9 left.
        Assert.Equal({"Table List", "Table Desc|Num Seats|Num Seat Taken|Num Seats Leftat Table", "7|10|1|9"}, Run(frm, "Table List"))
        ' Only seated guests appear in the seating list, so Max is absent.
        Assert.Equal({"Seating List", "Table Desc|First Name|Last Name", "7|Lou|Reed"}, Run(frm, "Seating List"))
    End Sub
End Class
