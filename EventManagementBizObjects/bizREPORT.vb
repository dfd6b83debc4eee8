Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
Public Class bizReport
    ''' <summary>
    ''' Runs the report's procedure: "rpt" and the report name without spaces.
    ''' </summary>
    Public Function RunReport(ByVal ReportName As String, ByVal EventId As Long) As DataTable
        Using oCmd As SqlCommand = mdUtility.GetSQLCommand("rpt" & ReportName.Replace(" ", ""))
            oCmd.Parameters.AddWithValue("@iClientEventId", EventId)
            Return mdUtility.ExecuteSQL(oCmd)
        End Using
    End Function
End Class
