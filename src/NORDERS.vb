' Reads a status and an order number from the JSON keys stat and NOrdNo.
Imports Newtonsoft.Json

Public Class NORDERS
    <JsonProperty("stat")>
    Public Property Status As String
    <JsonProperty("NOrdNo")>
    Public Property OrderNumber As String
End Class
