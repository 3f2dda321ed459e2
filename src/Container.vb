' Plain data class that Newtonsoft.Json can fill from one instrument record; every value, even lot
' size and strike price, stays a string.
Imports Newtonsoft.Json

Public Class Container
    Public Property Exch As String
    Public Property Exchange_segment As String
    Public Property expiry_date As String
    Public Property formatted_ins_name As String
    Public Property instrument_type As String
    Public Property lot_size As String
    ''' <summary>
    ''' The JSON key pdc binds to this property instead of its own name.
    ''' </summary>
    <JsonProperty("pdc")>
    Public Property PreviousDayClose As String
    Public Property option_type As String
    Public Property strike_price As String
    Public Property symbol As String
    Public Property tick_size As String
    Public Property token As String
    Public Property trading_symbol As String

End Class
