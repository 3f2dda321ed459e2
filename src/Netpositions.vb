' Holds one net-position record read or written as JSON with Newtonsoft.Json. Every value, numeric
' or not, is kept as a String, and each key maps to the property of the same name, except "m2m".
Imports Newtonsoft.Json

Public Class Netpositions

    ''' <summary>
    ''' This attribute binds the JSON key "m2m" to MarkToMarket. Without it, Json.NET would look for
    ''' a key named like the property.
    ''' </summary>
    <JsonProperty("m2m")>
    Public Property MarkToMarket As String

    ''' <summary>
    ''' Properties without an attribute rely on Json.NET name matching, which is case-insensitive
    ''' when reading.
    ''' </summary>
    Public Property total_sell_quantity As String

    Public Property sell_quantity As String

    Public Property cf_average_sell_price_mtm As String

    Public Property close_price As String

    Public Property net_quantity As String

    Public Property sell_amount_mtm As String

    Public Property exchange As String

    ''' <summary>
    ''' This flag is a String rather than a Boolean, so callers must compare its text.
    ''' </summary>
    Public Property enabled As String

    Public Property fill_id As String

    Public Property net_amount As String

    Public Property average_sell_price_mtm As String

    Public Property cf_average_buy_price_mtm As String

    Public Property cf_buy_quantity As String

    Public Property product As String

    Public Property buy_quantity As String

    Public Property realised_pnl As String

    Public Property net_amount_mtm As String

    Public Property total_buy_quantity As String

    Public Property strike_price As String

    Public Property average_buy_price As String

    Public Property buy_amount_mtm As String

    Public Property close_price_mtm As String

    Public Property unrealised_pnl As String

    Public Property oms_order_id As String

    Public Property multiplier As String

    Public Property bep As String

    Public Property cf_sell_quantity As String

    Public Property sell_amount As String

    Public Property instrument_token As String

    Public Property average_buy_price_mtm As String

    Public Property average_sell_price As String

    Public Property client_id As String

    Public Property trading_symbol As String

    ''' <summary>
    ''' Amounts, prices and quantities such as this must be parsed by callers. A key missing from
    ''' the JSON leaves its property Nothing, so check for that before parsing.
    ''' </summary>
    Public Property ltp As String

    Public Property buy_amount As String

End Class
