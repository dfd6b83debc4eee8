Imports CPUFramework
''' <summary>
''' Binds bizObject to "EventType" and its two fields, with no added members.
''' </summary>
Public Class bizEventType
    Inherits bizObject(Of bizEventType.FieldEnum)
    Public Enum FieldEnum
        iEventTypeId
        vchEventTypeDesc
    End Enum
    Public Sub New()
        MyBase.New("EventType")
    End Sub
End Class
