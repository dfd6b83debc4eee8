Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Guest record on bizObject. EventId maps to the iClientEventId column of the first row, and
''' searches run GuestGet or the base SearchAllFields.
''' </summary>
Public Class BizGuest
    Inherits bizObject(Of BizGuest.FieldEnum)
    Public Enum FieldEnum
        iGuestId
        iClientEventId
        vchFirstName
        vchLastName
        vchEmailAddress
        iResponseId
    End Enum
    Public Sub New()
        MyBase.New("Guest")
    End Sub
    ''' <summary>
    ''' Like the other row-backed properties, this needs a row in PrimaryTableObject, since Rows(0)
    ''' throws on an empty table.
    ''' </summary>
    Public Property EventId As Long
        Set(value As Long)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.iClientEventId.ToString) = value
        End Set
        Get
            Return GetPrimaryTableFieldValueAsLong(FieldEnum.iClientEventId)
        End Get
    End Property
    ''' <summary>
    ''' Only the five filter values reach GuestGet. IncludeBlank and IncludeAll are never sent to
    ''' the procedure and affect only the rows that AddListRows adds to the returned table.
    ''' </summary>
    Public Function Search(ByVal EventId As Long, ByVal ResponseId As Long, ByVal FirstName As String, ByVal LastName As String,
                           ByVal EmailAddress As String, ByVal IncludeBlank As Boolean, ByVal IncludeAll As Boolean) As DataTable
        Using oCmd As SqlCommand = mdUtility.GetSQLCommand("GuestGet")
            Me.SetCommandParamValue(oCmd, FieldEnum.iClientEventId, EventId)
            Me.SetCommandParamValue(oCmd, FieldEnum.iResponseId, ResponseId)
            Me.SetCommandParamValue(oCmd, FieldEnum.vchFirstName, FirstName)
            Me.SetCommandParamValue(oCmd, FieldEnum.vchLastName, LastName)
            Me.SetCommandParamValue(oCmd, FieldEnum.vchEmailAddress, EmailAddress)
            Return AddListRows(mdUtility.ExecuteSQL(oCmd), IncludeBlank, IncludeAll)
        End Using
    End Function
    Public Function Search(ByVal AllFields As String) As DataTable
        Return SearchAllFields(AllFields)
    End Function
End Class
