''' <summary>
''' One record of a table, reached through the stored procedures <Table>Get, <Table>Update and
''' <Table>Delete. T is the subclass's FieldEnum, whose member names are the column names.
''' </summary>
Public MustInherit Class bizObject(Of T)
    Private ReadOnly sTableName As String

    ''' <summary>
    ''' One row, the record. Forms bind to it, so every load refills this same DataTable.
    ''' </summary>
    Public ReadOnly Property PrimaryTableObject As New DataTable

    Public Sub New(TableName As String)
        sTableName = TableName
    End Sub

    Public ReadOnly Property PrimaryKeyName As String
        Get
            Return "i" & sTableName & "Id"
        End Get
    End Property

    Public ReadOnly Property PrimaryKeyValue As Long
        Get
            Return GetPrimaryTableFieldValueAsLong(PrimaryKeyName)
        End Get
    End Property

    Public Function FieldName(Field As T) As String
        Return Field.ToString()
    End Function

    Public Function GetPrimaryTableFieldValueAsLong(Field As T) As Long
        Return GetPrimaryTableFieldValueAsLong(FieldName(Field))
    End Function

    Public Function GetPrimaryTableFieldValueAsInteger(Field As T) As Integer
        Return CInt(GetPrimaryTableFieldValueAsLong(FieldName(Field)))
    End Function

    Public Function GetPrimaryTableFieldValueAsString(Field As T) As String
        Dim oValue As Object = PrimaryTableObject.Rows(0)(FieldName(Field))
        Return If(IsDBNull(oValue), "", CStr(oValue))
    End Function

    Private Function GetPrimaryTableFieldValueAsLong(ColumnName As String) As Long
        Dim oValue As Object = PrimaryTableObject.Rows(0)(ColumnName)
        Return If(IsDBNull(oValue), 0, CLng(oValue))
    End Function

    Public Sub SetCommandParamValue(cmd As SqlCommand, Field As T, Value As Object)
        cmd.Parameters.AddWithValue("@" & FieldName(Field), Value)
    End Sub

    Public Sub Load(Id As Long)
        Dim cmd As SqlCommand = GetSQLCommand(sTableName & "Get")
        cmd.Parameters.AddWithValue("@" & PrimaryKeyName, Id)
        FillPrimaryTable(ExecuteSQL(cmd))
    End Sub

    ''' <summary>
    ''' The columns come from a Get for a key that can't exist; the new row's key is 0.
    ''' </summary>
    Public Sub CreateNew()
        Load(-1)
        Dim dr As DataRow = PrimaryTableObject.NewRow()
        dr(PrimaryKeyName) = 0
        PrimaryTableObject.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' Sends the key and every FieldEnum member; key 0 inserts. The saved row comes back.
    ''' </summary>
    Public Sub Save()
        Dim cmd As SqlCommand = GetSQLCommand(sTableName & "Update")
        cmd.Parameters.AddWithValue("@" & PrimaryKeyName, PrimaryKeyValue)
        For Each Field As T In [Enum].GetValues(GetType(T))
            If FieldName(Field) <> PrimaryKeyName Then
                SetCommandParamValue(cmd, Field, PrimaryTableObject.Rows(0)(FieldName(Field)))
            End If
        Next
        FillPrimaryTable(ExecuteSQL(cmd))
    End Sub

    Public Sub Delete()
        Dim cmd As SqlCommand = GetSQLCommand(sTableName & "Delete")
        cmd.Parameters.AddWithValue("@" & PrimaryKeyName, PrimaryKeyValue)
        ExecuteSQL(cmd)
    End Sub

    ''' <summary>
    ''' Every row. IncludeBlank puts a row with key 0 and no text on top; IncludeAll puts one with
    ''' key 0 and "(All)" in its text columns.
    ''' </summary>
    Public Function GetList(IncludeBlank As Boolean, IncludeAll As Boolean) As DataTable
        Return AddListRows(ExecuteSQL(GetSQLCommand(sTableName & "Get")), IncludeBlank, IncludeAll)
    End Function

    ''' <summary>
    ''' The rows of <Table>Search where any field holds the text.
    ''' </summary>
    Protected Function SearchAllFields(AllFields As String) As DataTable
        Dim cmd As SqlCommand = GetSQLCommand(sTableName & "Search")
        cmd.Parameters.AddWithValue("@vchSearch", AllFields)
        Return ExecuteSQL(cmd)
    End Function

    Protected Function AddListRows(dt As DataTable, IncludeBlank As Boolean, IncludeAll As Boolean) As DataTable
        If IncludeBlank Or IncludeAll Then
            Dim dr As DataRow = dt.NewRow()
            dr(PrimaryKeyName) = 0
            For Each col As DataColumn In dt.Columns
                If IncludeAll And col.DataType Is GetType(String) Then dr(col) = "(All)"
            Next
            dt.Rows.InsertAt(dr, 0)
        End If
        Return dt
    End Function

    Private Sub FillPrimaryTable(dt As DataTable)
        PrimaryTableObject.Clear()
        If PrimaryTableObject.Columns.Count = 0 Then
            For Each col As DataColumn In dt.Columns
                PrimaryTableObject.Columns.Add(col.ColumnName, col.DataType)
            Next
        End If
        If dt.Rows.Count > 0 Then PrimaryTableObject.Rows.Add(dt.Rows(0).ItemArray)
    End Sub
End Class
