''' <summary>
''' One AV95x0 unit as Detail reads it. Mode 1 is a transmitter, anything else a receiver.
''' detail_list holds the unit's parameters keyed by name.
''' </summary>
Public Class device
    Public Mode As Integer
    Public Version As String
    Public Ip As String
    Public Real_name As String
    Public Channel As String
    Public detail_list As New SortedList
End Class
