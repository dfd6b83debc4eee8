Public Module mdUtility
    ''' <summary>
    ''' Set by frmCPULogin once a connection opened with what the user typed.
    ''' </summary>
    Public ConnectionString As String = ""

    Public Function GetSQLCommand(ProcName As String) As SqlCommand
        Dim cmd As New SqlCommand(ProcName)
        cmd.CommandType = CommandType.StoredProcedure
        Return cmd
    End Function

    ''' <summary>
    ''' Runs the command on a new connection and returns its first result set. The server's
    ''' message comes back as a CPUException (Errors(0): Mono repeats the text in the Message).
    ''' </summary>
    Public Function ExecuteSQL(cmd As SqlCommand) As DataTable
        Dim dt As New DataTable
        Using conn As New SqlConnection(ConnectionString)
            cmd.Connection = conn
            Try
                conn.Open()
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            Catch ex As SqlException
                Throw New CPUException(ex.Errors(0).Message)
            End Try
        End Using
        Return dt
    End Function
End Module
