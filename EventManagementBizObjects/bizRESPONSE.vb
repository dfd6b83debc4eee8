Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Wraps the "Response" table through bizObject. ResponseID and Response map to row 0 of the
''' primary table.
''' </summary>
Public Class BizResponse
    Inherits bizObject(Of BizResponse.FieldEnum)
    Public Enum FieldEnum
        iResponseId
        vchResponse
    End Enum
    Public Sub New()
        MyBase.New("Response")
    End Sub
    Public Property ResponseID As Long
        Set(value As Long)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.iResponseId.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsLong(FieldEnum.iResponseId)
        End Get
    End Property
    Public Property Response As String
        Set(value As String)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.vchResponse.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsString(FieldEnum.vchResponse)
        End Get
    End Property
    ''' <summary>
    ''' This instance's own row is ignored. It takes every row from GetList(False, False), reads the
    ''' id from the primary key column, and builds and loads a separate BizResponse for each one.
    ''' That costs one extra Load round trip per row.
    ''' </summary>
    Public Function ListofResponse() As List(Of BizResponse)
        Dim oList As New List(Of BizResponse)
        Dim dt As DataTable = MyBase.GetList(False, False)
        For Each dr As DataRow In dt.Rows
            ' A DBNull key would make CLng throw here and abort the whole list.
            Dim id As Long = CLng(dr(Me.PrimaryKeyName))
            Dim oresponse As New BizResponse
            oresponse.Load(id)
            oList.Add(oresponse)
        Next
        Return oList
    End Function
End Class
