Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Guest-to-table link record on bizObject. It exposes TableConfigId from the first row and
''' searches by that id alone.
''' </summary>
Public Class bizGuestTable
    Inherits bizObject(Of bizGuestTable.FieldEnum)
    Public Enum FieldEnum
        iGuestTableId
        iTableConfigId
        iGuestId
    End Enum
    Public Sub New()
        MyBase.New("GuestTable")
    End Sub
    Public Property TableConfigId As Long
        Set(value As Long)
            ' Writes to Rows(0), so a row must exist before setting.
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.iTableConfigId.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsLong(FieldEnum.iTableConfigId)
        End Get
    End Property
    ''' <summary>
    ''' The only filter is TableConfigId, and unlike the other records there is no SearchAllFields
    ''' overload.
    ''' </summary>
    Public Function Search(ByVal TableConfigId As Long) As DataTable
        Using oCmd As SqlCommand = mdUtility.GetSQLCommand("GuestTableGet")
            Me.SetCommandParamValue(oCmd, FieldEnum.iTableConfigId, TableConfigId)
            Return mdUtility.ExecuteSQL(oCmd)
        End Using
    End Function
End Class
