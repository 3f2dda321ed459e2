' Stand-in for the broker client library's records (see AliceBlue.vb): only what Form10 and the
' stand-in itself use.
Imports Newtonsoft.Json

Namespace OptionEdge.API.AliceBlue.Records
    ''' <summary>One row of a contract master file: the keys that GetScripInfo matches on.</summary>
    Public Class Contract
        <JsonProperty("formatted_ins_name")>
        Public Property FormattedInstrumentName As String
        <JsonProperty("trading_symbol")>
        Public Property TradingSymbol As String
    End Class

    Public Class Tick
    End Class
End Namespace

Namespace OptionEdge.API.AliceBlue.Responses.Session
    Public Class UserSessionResponse
        Public Property Status As String
        Public Property Message As String
        Public Property SessionID As String
    End Class
End Namespace
