' Stand-in for the broker client library OptionEdge.API.AliceBlue, which no registry serves, and
' for the broker's server behind it: it signs in any user who gives all four values and serves
' contract masters and one-minute candles from the folder that ALICEBLUE_DATA names.
Imports System.Globalization
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports OptionEdge.API.AliceBlue.Records
Imports OptionEdge.API.AliceBlue.Responses.Session

Namespace OptionEdge.API.AliceBlue
    Public Interface IAliceBlue
        Function GetSessionID(userId As String, password As String, b64 As String, yob As String) As UserSessionResponse
        Sub SetSessionID(response As UserSessionResponse)
        Function GetContractMaster(exchange As String) As String
        Function GetScripInfo(exchange As String, symbol As String, ByRef contract As Contract) As Contract
        Function ChartHistory(token As String, resolution As String, fromDate As String) As String
    End Interface

    Public Class AliceBlue
        Implements IAliceBlue

        Private ReadOnly dataFolder As String = If(Environment.GetEnvironmentVariable("ALICEBLUE_DATA"), "")
        Private ReadOnly contracts As New Dictionary(Of String, List(Of Contract))
        Private sessionID As String

        Public Function GetSessionID(userId As String, password As String, b64 As String, yob As String) As UserSessionResponse Implements IAliceBlue.GetSessionID
            If {userId, password, b64, yob}.Any(AddressOf String.IsNullOrEmpty) Then
                Return New UserSessionResponse With {.Status = "Not_Ok", .Message = "User id, password, b64 and year of birth are all required"}
            End If
            Return New UserSessionResponse With {.Status = "Ok", .SessionID = userId & " " & Guid.NewGuid().ToString("N")}
        End Function

        Public Sub SetSessionID(response As UserSessionResponse) Implements IAliceBlue.SetSessionID
            If response IsNot Nothing AndAlso response.Status = "Ok" Then sessionID = response.SessionID
        End Sub

        Public Function GetContractMaster(exchange As String) As String Implements IAliceBlue.GetContractMaster
            If sessionID Is Nothing Then Return "Not_Ok: no session"
            Dim file As String = Path.Combine(dataFolder, exchange & ".json")
            If Not IO.File.Exists(file) Then Return "Not_Ok: no contract master for " & exchange
            Dim master = JsonConvert.DeserializeObject(Of Dictionary(Of String, List(Of Contract)))(IO.File.ReadAllText(file))
            contracts(exchange) = If(master.ContainsKey(exchange), master(exchange), New List(Of Contract))
            Return String.Format("Ok: {0} {1} contracts loaded", contracts(exchange).Count, exchange)
        End Function

        Public Function GetScripInfo(exchange As String, symbol As String, ByRef contract As Contract) As Contract Implements IAliceBlue.GetScripInfo
            Dim loaded As List(Of Contract) = Nothing
            If contracts.TryGetValue(exchange, loaded) Then
                contract = loaded.FirstOrDefault(Function(c) c.TradingSymbol = symbol OrElse c.FormattedInstrumentName = symbol)
            Else
                contract = Nothing
            End If
            Return contract
        End Function

        Public Function ChartHistory(token As String, resolution As String, fromDate As String) As String Implements IAliceBlue.ChartHistory
            If sessionID Is Nothing Then Return NotOk("no session")
            If resolution <> "1" Then Return NotOk("only resolution 1 is served")
            Dim file As String = Path.Combine(dataFolder, "history", token & ".json")
            If Not IO.File.Exists(file) Then Return NotOk("no history for token " & token)
            Dim from As Date = Date.ParseExact(fromDate, "yyyy-MM-dd", CultureInfo.InvariantCulture)
            Dim candles = JArray.Parse(IO.File.ReadAllText(file)).Where(Function(c) CDate(c("time")).Date >= from)
            Return New JObject(New JProperty("stat", "Ok"), New JProperty("result", New JArray(candles))).ToString(Formatting.None)
        End Function

        Private Shared Function NotOk(message As String) As String
            Return New JObject(New JProperty("stat", "Not_Ok"), New JProperty("emsg", message)).ToString(Formatting.None)
        End Function
    End Class

    ''' <summary>
    ''' Ticker has no members in this stub, so it opens no connection and delivers no ticks, whereas
    ''' the library's Ticker carries the broker's live market feed.
    ''' </summary>
    Public Class Ticker
    End Class
End Namespace
