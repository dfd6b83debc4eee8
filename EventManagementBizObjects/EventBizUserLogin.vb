Imports System.Data
Imports System.Data.SqlClient
Imports CPUFramework
''' <summary>
''' Binds to the "UserLogin" table through bizObject, keyed by FieldEnum. Each property reads or
''' writes the first row of PrimaryTableObject, so a row must already be present, from Load or
''' CreateNew, before any setter is used.
''' </summary>
Public Class EventBizUserLogin
    Inherits bizObject(Of EventBizUserLogin.FieldEnum)

    Public Enum FieldEnum
        iClientId
        vchUserName
        vchPassword
        iRole
        vchEmail
    End Enum

    Public Sub New()
        MyBase.New("UserLogin")
    End Sub

    ''' <summary>
    ''' Set UserName and Password before calling this, because both are read back from row 0. It
    ''' runs UserLoginGet with those two values. On a match it reloads this object by the returned
    ''' iUserLoginId, which replaces everything held in the row, including the values just set.
    ''' </summary>
    Public Sub LoadByUsernamePassword()
        Dim cmd As SqlCommand = mdUtility.GetSQLCommand("UserLoginGet")
        Me.SetCommandParamValue(cmd, FieldEnum.vchUserName, Me.UserName)
        Me.SetCommandParamValue(cmd, FieldEnum.vchPassword, Me.Password)
        Dim dt As DataTable = mdUtility.ExecuteSQL(cmd)
        ' An empty result is the only failure case handled here. It raises CPUException("Invalid
        ' Login") instead of leaving the object half loaded.
        If dt.Rows.Count = 0 Then
            Throw New CPUException("Invalid Login")
        End If
        ' Only the first row is used if the procedure returns several. A DBNull iUserLoginId would
        ' make CLng throw.
        Me.Load(CLng(dt.Rows(0)("iUserLoginId")))
    End Sub

    Public Property ClientId As Long
        Set(value As Long)
            ' Setters assign straight into the DataRow without checking, so calling one on an
            ' empty primary table fails.
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.iClientId.ToString) = value
        End Set
        Get
            Return Me.GetPrimaryTableFieldValueAsLong(Me.FieldEnum.iClientId)
        End Get
    End Property

    Public Property UserName As String
        Set(value As String)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.vchUserName.ToString) = value
        End Set
        Get
            Return Me.GetPrimaryTableFieldValueAsString(Me.FieldEnum.vchUserName)
        End Get
    End Property
    Public Property Password As String
        Set(value As String)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.vchPassword.ToString) = value
        End Set
        Get
            Return Me.GetPrimaryTableFieldValueAsString(Me.FieldEnum.vchPassword)
        End Get
    End Property
    Public Property Role As Integer
        Set(value As Integer)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.iRole.ToString) = value
        End Set
        Get
            Return Me.GetPrimaryTableFieldValueAsInteger(Me.FieldEnum.iRole)
        End Get
    End Property

    Public Property Email As String
        Set(value As String)
            Me.PrimaryTableObject.Rows(0)(Me.FieldEnum.vchEmail.ToString) = value
        End Set
        Get
            Return Me.GetPrimaryTableFieldValueAsString(Me.FieldEnum.vchEmail)
        End Get
    End Property


End Class
