Imports CPUFramework
Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Location record on bizObject whose one search is by name.
''' </summary>
Public Class BizLocation
    Inherits bizObject(Of BizLocation.FieldEnum)
    Public Enum FieldEnum
        iLocationId
        vchLocationName
    End Enum
    Public Sub New()
        MyBase.New("Location")
    End Sub
    ''' <summary>
    ''' Runs LocationGet with the name only and returns its rows unchanged.
    ''' </summary>
    Public Function Search(ByVal LocationName As String) As DataTable
        Using oCmd As SqlCommand = mdUtility.GetSQLCommand("LocationGet")
            Me.SetCommandParamValue(oCmd, FieldEnum.vchLocationName, LocationName)
            Return mdUtility.ExecuteSQL(oCmd)
        End Using
    End Function
End Class
