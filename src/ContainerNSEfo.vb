' Holds two lists of CustomerMCX records, the first read from JSON key NFO.
Imports Newtonsoft.Json

Public Class ContainerNSEfo
    <JsonProperty("NFO")>
    Public Property NfoCustomers As List(Of CustomerMCX)
    Public Property NSEFUT As List(Of CustomerMCX)
End Class
