Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Event record on bizObject. Its properties read and write the first row of the primary table, and
''' its searches go to the ClientEventGet procedure or the base SearchAllFields.
''' </summary>
Public Class BizEvent
    Inherits bizObject(Of BizEvent.FieldEnum)
    Public Enum FieldEnum
        iClientEventId
        iClientId
        iEventTypeId
        iLocationId
        vchEventDesc
        dtEventDate
    End Enum
    Public Sub New()
        MyBase.New("ClientEvent")
    End Sub
    ''' <summary>
    ''' The setter indexes Rows(0) by the enum member's name, used as the column name. A row must
    ''' already be loaded or added first, because DataRowCollection throws IndexOutOfRangeException
    ''' when the table is empty.
    ''' </summary>
    Public Property ClientId As Long
        Set(value As Long)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.iClientId.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsLong(FieldEnum.iClientId)
        End Get
    End Property
    ''' <summary>
    ''' Read-only, so a description can be filled only through the row or a Load, not through this
    ''' property.
    ''' </summary>
    Public ReadOnly Property EventDesc As String
        Get
            Return GetPrimaryTableFieldValueAsString(FieldEnum.vchEventDesc)
        End Get
    End Property
    Public Property EventDate As Date
        Set(value As Date)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.dtEventDate.ToString) = value
        End Set
        Get
            ' CDate is applied to the raw cell without the base helper, so a DBNull date throws
            ' InvalidCastException instead of giving a default.
            Return CDate(Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.dtEventDate.ToString))
        End Get
    End Property
    ''' <summary>
    ''' 0 or "" leaves a field out; a date of 1901-01-01 or earlier means no date.
    ''' </summary>
    Public Function Search(ByVal ClientId As Long, ByVal EventTypeId As Long, ByVal LocationId As Long, ByVal EventDesc As String, ByVal EventDate As Date) As DataTable
        ' All five filters go to ClientEventGet through their FieldEnum members, and the rows come
        ' back unchanged.
        Using oCmd As SqlCommand = mdUtility.GetSQLCommand("ClientEventGet")
            Me.SetCommandParamValue(oCmd, FieldEnum.iClientId, ClientId)
            Me.SetCommandParamValue(oCmd, FieldEnum.iEventTypeId, EventTypeId)
            Me.SetCommandParamValue(oCmd, FieldEnum.iLocationId, LocationId)
            Me.SetCommandParamValue(oCmd, FieldEnum.vchEventDesc, EventDesc)
            Me.SetCommandParamValue(oCmd, FieldEnum.dtEventDate, EventDate)
            Return mdUtility.ExecuteSQL(oCmd)
        End Using
    End Function
    Public Function Search(ByVal AllFields As String) As DataTable
        Return SearchAllFields(AllFields)
    End Function
    ''' <summary>
    ''' Builds full objects from the base list. GetList gives one row per event, and each key then
    ''' drives a separate Load. Three rows therefore cost one list call plus three loads.
    ''' </summary>
    Public Function ListofEvents() As List(Of BizEvent)
        Dim oList As New List(Of BizEvent)
        Dim dt As DataTable = MyBase.GetList(False, False)
        For Each dr As DataRow In dt.Rows
            ' The key column is found by PrimaryKeyName, and a DBNull key makes CLng throw.
            Dim id As Long = CLng(dr(Me.PrimaryKeyName))
            Dim oEvent As New BizEvent
            oEvent.Load(id)
            oList.Add(oEvent)
        Next
        Return oList
    End Function
End Class
