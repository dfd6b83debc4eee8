''' <summary>
''' An error the user can act on, such as a message from the server; the forms show its Message.
''' </summary>
Public Class CPUException
    Inherits Exception

    Public Sub New(Message As String)
        MyBase.New(Message)
    End Sub
End Class
