Imports Newtonsoft.Json
Imports WebSocketSharp
Imports System.Windows.Forms
Imports System.Security.Cryptography
''' <summary>
''' Holds one trade record; Newtonsoft.Json fills each property from the JSON key of the same name,
''' so renaming a property stops that field from being filled.
''' </summary>
Public Class Torders
    Public Property user_order_id As Integer
    Public Property transaction_type As String
    Public Property trading_symbol As String
    Public Property trade_price As Double
    Public Property trade_id As Integer
    Public Property product As String
    ''' <summary>
    ''' Kept as an Integer, so any conversion to a date or time is left to the caller.
    ''' </summary>
    Public Property order_entry_time As Integer
    Public Property oms_order_id As String
    Public Property instrument_token As Integer
    Public Property filled_quantity As Integer
    Public Property exchange_time As Integer
    Public Property exchange_order_id As String
    Public Property exchange As String
End Class
''' <summary>
''' Wraps a response of status and message text plus a list in Data, which stays Nothing when the
''' JSON has no matching key.
''' </summary>
Public Class OrdersID
    Public Property status As String
    Public Property message As String
    Public Property Data As List(Of OrderRetrive)
End Class
Public Class OrderRetrive

End Class
