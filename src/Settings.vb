''' <summary>
''' Holds an API key and user ID as strings, with logging enabled by default.
''' </summary>
Public Class Settings
    Public Property ApiKey As String
    Public Property UserId As String
    Public Property EnableLogging As Boolean = True
End Class
