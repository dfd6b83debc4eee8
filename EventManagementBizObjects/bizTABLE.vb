Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Wraps the "TableConfig" table. ListofTables and Search build on the TableConfigGet procedure,
''' and the event helpers delegate to BizEvent.
''' </summary>
Public Class BizTable
    Inherits bizObject(Of BizTable.fieldEnum)
    Public Enum fieldEnum
        iTableConfigId
        iClientEventId
        vchTableDesc
        iNumSeats
        iNumSeatsLeftatTable
        iNumSeatTaken
    End Enum
    Public Sub New()
        MyBase.New("TableConfig")
    End Sub
    Public Property ClientEventId As Long
        Set(value As Long)
            Me.PrimaryTableObject.Rows(0)(Me.fieldEnum.iClientEventId.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsLong(fieldEnum.iClientEventId)
        End Get
    End Property
    Public Property TableDesc As String
        Set(value As String)
            Me.PrimaryTableObject.Rows(0)(Me.fieldEnum.vchTableDesc.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsString(fieldEnum.vchTableDesc)
        End Get
    End Property
    Public Property NumSeats As Integer
        Set(value As Integer)
            Me.PrimaryTableObject.Rows(0)(Me.fieldEnum.iNumSeats.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsInteger(fieldEnum.iNumSeats)
        End Get
    End Property
    ''' <summary>
    ''' These two counts have no setter. They only reflect whatever the loaded row holds, so they
    ''' change only after a Load.
    ''' </summary>
    Public ReadOnly Property NumSeatsLeftAtTable As Integer
        Get
            Return GetPrimaryTableFieldValueAsInteger(fieldEnum.iNumSeatsLeftatTable)
        End Get
    End Property
    Public ReadOnly Property NumSeatTaken As Integer
        Get
            Return GetPrimaryTableFieldValueAsInteger(fieldEnum.iNumSeatTaken)
        End Get
    End Property
    ''' <summary>
    ''' This reloads the current record by its own primary key before reading ClientEventId, so any
    ''' unsaved edits in the row are discarded. No return type is declared, so the result is Object.
    ''' </summary>
    Public Function GetEventName()
        Dim oe As New BizEvent
        Me.Load(Me.PrimaryKeyValue)
        oe.Load(Me.ClientEventId)
        Return oe.EventDesc
    End Function
    ''' <summary>
    ''' This skips the reload and looks up the event description directly from the given id.
    ''' </summary>
    Public Function GetEventName(ByVal Eventid As Long)
        Dim oe As New BizEvent
        oe.Load(Eventid)
        Return oe.EventDesc
    End Function

    ''' <summary>
    ''' TableConfigGet receives both ids as parameters, and ListofTables passes 0 for TableConfigId.
    ''' The command is disposed by Using, but the filled DataTable stays valid after it.
    ''' </summary>
    Public Function Search(ByVal EventId As Long, ByVal TableConfigId As Long) As DataTable
        Dim dt As DataTable
        Using oCmd As SqlClient.SqlCommand = mdUtility.GetSQLCommand("TableConfigGet")

            Me.SetCommandParamValue(oCmd, Me.fieldEnum.iTableConfigId, TableConfigId)
            Me.SetCommandParamValue(oCmd, Me.fieldEnum.iClientEventId, EventId)
            dt = mdUtility.ExecuteSQL(oCmd)

        End Using
        Return dt
    End Function

    Public Function ListofTables(ByVal EventId As Long) As List(Of BizTable)
        Dim oList As New List(Of BizTable)
        Dim dt As DataTable = Me.Search(EventId, 0)
        For Each dr As DataRow In dt.Rows
            Dim id As Long = CLng(dr(Me.PrimaryKeyName))
            Dim oTable As New BizTable
            oTable.Load(id)
            oList.Add(oTable)
        Next
        ' If the event has no tables, the list holds a single new, unsaved BizTable with
        ' ClientEventId set. Callers therefore always get at least one entry. For example, an
        ' event with zero tables yields a count of 1, not 0.
        If oList.Count = 0 Then
            Dim otable As New BizTable
            otable.CreateNew()
            otable.ClientEventId = EventId
            oList.Add(otable)
        End If
        Return oList

    End Function
    ''' <summary>
    ''' This only delegates to a throwaway BizEvent's ListofEvents and does not depend on this
    ''' table's data.
    ''' </summary>
    Public Function ListOfEvents() As List(Of BizEvent)
        Dim be As New BizEvent
        Dim beventlist As List(Of BizEvent) = be.ListofEvents
        Return beventlist
    End Function

End Class
