''' <summary>
''' One configuration item of a block. IndataValue is the edited value, ModValue the value last
''' read from the controller and InitValue the default from the XML.
''' </summary>
Public Class Config
    Public Name As String
    Public InitValue As Integer
    Public ModValue As Integer
    Public IndataValue As Integer
    Public Address As UInt32
End Class
