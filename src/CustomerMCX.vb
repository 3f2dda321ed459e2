' Describes one contract row as read by Newtonsoft.Json, keeping every value as a string,
' including lot size, strike price and tick size. Most properties bind by their own names, while
' Exchange and PreviousDayClose map from the shorter JSON keys given in their attributes.
Imports System.Runtime.Serialization.Formatters.Binary
Imports ThreeFourteen.AlphaVantage.Typography
Imports System.CodeDom.Compiler
Imports Newtonsoft.Json
Public Class CustomerMCX
    <JsonProperty("exch")>
    Public Property Exchange As String
    Public Property exchange_segment As String
    Public Property expiry_date As String
    Public Property formatted_ins_name As String
    Public Property instrument_type As String
    Public Property lot_size As String
    <JsonProperty("pdc")>
    Public Property PreviousDayClose As String
    Public Property option_type As String
    Public Property strike_price As String
    Public Property symbol As String
    Public Property tick_size As String
    Public Property token As String
    Public Property trading_symbol As String
End Class
