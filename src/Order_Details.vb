' Plain data holders for order records, with no logic of their own. Orders holds pending and
' completed lists of cOrders, and NewOrders and NewOrders2 each hold a list of portfolio-type
' items. Property names match their JSON keys exactly, so Newtonsoft.Json can map keys onto them
' without attributes.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class Orders

    ''' <summary>
    ''' Neither list is created here, so each stays Nothing until assigned.
    ''' </summary>
    Public Property pending_orders As List(Of cOrders)
    Public Property completed_orders As List(Of cOrders)

End Class
Public Class cOrders

    Public Property validity As String
    Public Property user_order_id As Integer
    Public Property trigger_price As Double
    Public Property transaction_type As String
    Public Property trading_symbol As String
    Public Property remaining_quantity As Integer
    Public Property rejection_reason As String
    Public Property quantity As Integer
    Public Property product As String
    Public Property price As Double
    Public Property order_type As String
    Public Property order_tag As String
    Public Property order_status As String
    ''' <summary>
    ''' Time fields use Integer, so values outside the Int32 range cannot be stored in them.
    ''' </summary>
    Public Property order_entry_time As Integer
    Public Property oms_order_id As String
    Public Property nest_request_id As Integer
    Public Property lotsize As Integer
    Public Property login_id As String
    Public Property leg_order_indicator As String
    Public Property instrument_token As Integer
    Public Property filled_quantity As Integer
    Public Property exchange_time As Integer
    Public Property exchange_order_id As String
    Public Property exchange As String
    Public Property disclosed_quantity As Integer
    Public Property client_id As String
    Public Property average_price As Double

End Class
Public Class NewOrders
    Public Property Getportfolio As List(Of portfolio)
End Class
''' <summary>
''' Differs from NewOrders only in its element type.
''' </summary>
Public Class NewOrders2
    Public Property Getportfolio As List(Of portfolio2)
End Class
''' <summary>
''' portfolio and portfolio2 declare no members, so their instances carry no data.
''' </summary>
Public Class portfolio

End Class
Public Class portfolio2

End Class
