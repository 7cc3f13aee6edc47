''' <summary>
''' Pairs a phone number string with a label such as Home or Cell.
''' </summary>
Public Class PhoneNumber
    Public Property Number() As String

    Public Property Description() As String
End Class
