''' <summary>
''' One alarm bit of the controller, named and typed by the XML alarm list.
''' </summary>
Public Class Alarm
    Public AlarmName As String
    Public AlarmType As Byte
    Public State As Boolean
End Class
