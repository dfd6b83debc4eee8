Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Client record built on bizObject with the "Client" name passed to the base constructor; it adds
''' two search overloads and no properties of its own.
''' </summary>
Public Class BizClient
    Inherits bizObject(Of BizClient.FieldEnum)
    Public Enum FieldEnum
        iClientId
        vchFirstName
        vchLastName
        vchPhoneNumber
        vchClientName
    End Enum
    Public Sub New()
        MyBase.New("Client")
    End Sub
    ''' <summary>
    ''' Sends the three values to the ClientGet procedure, each set through its FieldEnum member.
    ''' The procedure's rows come back as a DataTable, and Using disposes the command on return.
    ''' </summary>
    Public Function Search(ByVal FirstName As String, ByVal LastName As String, ByVal PhoneNumber As String) As DataTable
        Using oCmd As SqlCommand = mdUtility.GetSQLCommand("ClientGet")
            Me.SetCommandParamValue(oCmd, FieldEnum.vchFirstName, FirstName)
            Me.SetCommandParamValue(oCmd, FieldEnum.vchLastName, LastName)
            Me.SetCommandParamValue(oCmd, FieldEnum.vchPhoneNumber, PhoneNumber)
            Return mdUtility.ExecuteSQL(oCmd)
        End Using
    End Function
    ''' <summary>
    ''' A single free-text value goes to the base class's SearchAllFields rather than to ClientGet.
    ''' </summary>
    Public Function Search(ByVal AllFields As String) As DataTable
        Return SearchAllFields(AllFields)
    End Function
End Class
