Imports EventManagement.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' Starts the program as a user does: the main window, whose Load shows the login dialog, here
''' prefilled from the live settings with the login that run.sh creates, and confirmed with OK.
''' </summary>
Public Class ProgramFixture
    Public Const Server As String = "127.0.0.1,1433"
    Public Const Username As String = "eventmgr"
    Public Const Password As String = "eventmgr"

    Public ReadOnly Main As frmMain

    Public Sub New()
        With MySettings.Default
            .dbserverlive = Server
            .dbdatabaselive = "EventManagement"
            .dbusernamelive = Username
            .dbpasswordlive = Password
        End With
        WhenShown(Of frmCPULogin)(Sub(frmLogin) frmLogin.AcceptButton.PerformClick())
        ' A message box that no test waits for would block the run: it is closed after two seconds.
        Dim tmrStray As New Timer With {.Interval = 2000}
        AddHandler tmrStray.Tick, Sub() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")?.Close()
        tmrStray.Start()
        Main = MyProject.Forms.frmMain
        Main.Show()
        Pump()
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
