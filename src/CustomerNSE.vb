' ContainerNSE wraps the list found under JSON key NSE, and each entry binds to a CustomerNSE
' whose fields all stay strings.
Imports Newtonsoft.Json

Public Class ContainerNSE
    <JsonProperty("NSE")>
    Public Property Customers As List(Of CustomerNSE)
End Class

Public Class CustomerNSE
    ''' <summary>
    ''' The JSON key exch fills this property.
    ''' </summary>
    <JsonProperty("exch")>
    Public Property Exchange As String
    Public Property exchange_segment As String
    Public Property formatted_ins_name As String
    Public Property group_name As String
    Public Property instrument_type As String
    Public Property lot_size As String
    ''' <summary>
    ''' The JSON key pdc binds here.
    ''' </summary>
    <JsonProperty("pdc")>
    Public Property PreviousDayClose As String
    Public Property symbol As String
    Public Property tick_size As String
    Public Property token As String
    Public Property trading_symbol As String
End Class
