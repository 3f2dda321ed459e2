''' <summary>
''' Data class pairing string symbol, exchange and company with integer lot size, expiry, exchange
''' code and Code.
''' </summary>
Public Class CustomerOPT
    Public Property symbol As String
    Public Property lotSize As Integer
    Public Property expiry As Integer
    Public Property exchange_code As Integer
    Public Property exchange As String
    Public Property company As String
    Public Property Code As Integer
End Class
