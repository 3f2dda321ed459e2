' Declares plain property classes holding lists of orders, trades and positions, with a status and
' message alongside orders.
Partial Public Class Form1
    Inherits Form

End Class
Public Class CustomerOrder
    Public Property status As String
    Public Property message As String
    Public Property data As List(Of Orders)

End Class
Public Class tradesdata
    Public Property trades As List(Of Torders)
End Class
Public Class netposition
    Public Property positions As List(Of Netpositions)
End Class
