' Declares plain data holders, nested in the form, for compact market ticks, a coded status reply
' carrying one numeric value, and a list of priced meals.
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits Form

    Friend WithEvents RunningProfit As DataGridViewTextBoxColumn

    <Serializable>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure CompactMarketData
        Public Exchange As Byte
        Public InstrumentToken As Integer
        Public LastTradedPrice As Integer
        Public Change As Integer
        Public ExchangeTimeStamp As Integer
        Public Volume As Integer
    End Structure

    ''' <summary>
    ''' Reference-type counterpart of CompactMarketData with the same fields, minus Volume.
    ''' </summary>
    Public Class CompactMarketTick
        Public Exchange As Byte
        Public InstrumentToken As Integer
        Public LastTradedPrice As Integer
        Public Change As Integer
        Public ExchangeTimeStamp As Integer
    End Class

    Public Class Rootobject
        Public Property code As Integer
        Public Property status As String
        Public Property timestamp As String
        Public Property message As String
        Public Property data As Double
    End Class

    Public Class Shopping
        Public meal As String
        Public price As Double

        Public Sub New(mealName As String, mealPrice As Double)
        End Sub
    End Class

    Public Class Shoppinglist
        Public shoppinglist As List(Of Shopping)
    End Class

End Class
