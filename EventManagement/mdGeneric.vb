''' <summary>
''' Shared startup and grid helpers. Login offers the live connection settings in the framework
''' login form, then copies the accepted server, database and credentials into the working settings.
''' FormatGrid applies friendly column names and read-only formatting.
''' </summary>
Module mdGeneric

    Public Sub Login()

        Dim frmLogin As New CPUFramework.frmCPULogin
        Dim bOK As Boolean


        bOK = frmLogin.ShowForm(My.Settings.dbserverlive, My.Settings.dbdatabaselive, My.Settings.dbusernamelive, My.Settings.dbpasswordlive)
        ' End terminates the whole application when login is not confirmed.
        If bOK = False Then End

        My.Settings.dbserver = frmLogin.ServerName
        My.Settings.dbdatabase = frmLogin.DatabaseName
        My.Settings.dbusername = frmLogin.Username
        My.Settings.dbpassword = frmLogin.Password


    End Sub

    Public Sub FormatGrid(ByVal DataGridObj As DataGridView)

        CPUFramework.mdWindowsUtitlity.FormatGridWithFriendlyColumnNames(DataGridObj)
        CPUFramework.mdWindowsUtitlity.FormatReadOnlyGrid(DataGridObj)

    End Sub

End Module
