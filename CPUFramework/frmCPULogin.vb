''' <summary>
''' Asks for the server, database and login, and keeps them once a connection opened with them.
''' </summary>
Public Class frmCPULogin
    Public Property ServerName As String
    Public Property DatabaseName As String
    Public Property Username As String
    Public Property Password As String

    ''' <summary>
    ''' Shows the dialog prefilled; True once a connection opened with what was typed.
    ''' </summary>
    Public Function ShowForm(Server As String, Database As String, Username As String, Password As String) As Boolean
        txtServer.Text = Server
        txtDatabase.Text = Database
        txtUsername.Text = Username
        txtPassword.Text = Password
        Return ShowDialog() = DialogResult.OK
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim oBuilder As New SqlConnectionStringBuilder
        oBuilder.DataSource = txtServer.Text
        oBuilder.InitialCatalog = txtDatabase.Text
        ' A blank user name logs in with the Windows account.
        If txtUsername.Text = "" Then
            oBuilder.IntegratedSecurity = True
        Else
            oBuilder.UserID = txtUsername.Text
            oBuilder.Password = txtPassword.Text
        End If
        Try
            Using conn As New SqlConnection(oBuilder.ConnectionString)
                conn.Open()
            End Using
        Catch ex As SqlException
            MessageBox.Show(ex.Errors(0).Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        mdUtility.ConnectionString = oBuilder.ConnectionString
        ServerName = txtServer.Text
        DatabaseName = txtDatabase.Text
        Me.Username = txtUsername.Text
        Me.Password = txtPassword.Text
        DialogResult = DialogResult.OK
    End Sub
End Class
