' Defines the data shapes and helpers that sit alongside this form's event handlers. A byte-packed
' value type and a matching reference type describe a market tick, and Rootobject mirrors a JSON
' reply whose data member is a single number. ReadFromJsonFile reads a whole file and passes its
' text to ReadFromJsonString, so file and string input go through the same Newtonsoft.Json call
' and give the same typed result. LastMonday finds the final Monday of a month by stepping back
' from the month's last day.
Imports RestSharp
Imports System.IO
Imports Newtonsoft.Json
Imports ThreeFourteen.AlphaVantage
Imports WebSocketSharp
Imports System.Globalization.CultureInfo
Imports System.Xml.Serialization
Imports Ralderia.Form8
Imports Microsoft.Web.WebView2.WinForms

Public Class Form8
    Dim textValue1 As String
    Dim textValue2 As String
    ''' <summary>
    ''' Sequential layout with Pack 1 keeps the fields in declaration order with no padding. When
    ''' marshaled, an instance therefore occupies 1 + 5 × 4 = 21 bytes: the Exchange byte first,
    ''' then five 4-byte integers. Reordering, adding or retyping a field changes that byte layout.
    ''' </summary>
    <Serializable()>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)>
    Public Structure CompactMarketData

        Public Exchange As Byte
        Public InstrumentToken As Integer
        Public LastTradedPrice As Integer
        Public Change As Integer
        Public ExchangeTimeStamp As Integer
        Public Volume As Integer
    End Structure
    ''' <summary>
    ''' Carries the same fields as CompactMarketData except Volume. Because it is a class, instances
    ''' are passed by reference and an unset variable is Nothing rather than a zeroed value.
    ''' </summary>
    Public Class CompactMarketTick
        Public Exchange As Byte
        Public InstrumentToken As Integer
        Public LastTradedPrice As Integer
        Public Change As Integer
        Public ExchangeTimeStamp As Integer

    End Class
    Private Shared sharedValue1 As Integer
    Private Shared sharedValue2 As Integer
    Private Shared sharedValue3 As Integer
    Private Shared sharedValue4 As Integer
    Private Shared sharedValue5 As Integer
    Private Shared sharedValue6 As Integer
    Private Shared Sub SharedSetup()

    End Sub

    Private Shared Sub SharedHandler(sender As Object, e As Object)

    End Sub
    Private Sub ProcessText1(text As String)

    End Sub
    Private Sub ProcessText2(text As String)

    End Sub
    Private Sub SerialPort_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs)

    End Sub

    Private Sub Socket_OnMessage(sender As Object, e As MessageEventArgs)

    End Sub
    Private Sub Socket_OnEvent(sender As Object, e As Object)

    End Sub
    Private Sub Socket_OnClose(sender As Object, e As CloseEventArgs)

    End Sub
    Private Shared Function ReadValue(value As Object, ByRef index As Integer) As Object

        Return Nothing
    End Function
    Private Shared Function ConvertMarketData(data As Form8.CompactMarketData) As Form8.CompactMarketData

        Return Nothing
    End Function
    Private Shared Function ConvertInt32(value As Integer) As Integer

        Return 0
    End Function
    Private Shared Function ConvertInt64(value As Long) As Long

        Return 0
    End Function
    ''' <summary>
    ''' Serves as the target shape for Newtonsoft.Json. Properties are matched to JSON keys by name,
    ''' case-insensitively by default, and a key absent from the JSON leaves its property at the
    ''' default of 0, Nothing or 0.0. The timestamp stays a string, so no date parsing happens here.
    ''' </summary>
    Public Class Rootobject
        Public Property code As Integer
        Public Property status As String
        Public Property timestamp As String
        Public Property message As String
        Public Property data As Double
    End Class
    Private Sub Handler01(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Reads the entire file into memory before parsing. StreamReader throws if the path does not
    ''' exist, and the Using block disposes the reader even when deserialization throws. The New
    ''' constraint limits T to types with a public parameterless constructor.
    ''' </summary>
    Public Shared Function ReadFromJsonFile(Of T As New)(filePath As String) As T
        Dim obj As T
        Using reader As StreamReader = New StreamReader(filePath)
            Dim jsonString As String = reader.ReadToEnd()
            reader.Close()
            ' Parsing runs inside the Using block after the full text is read, so the file is
            ' released only once parsing finishes or fails.
            obj = ReadFromJsonString(Of T)(jsonString)

        End Using
        Return obj
    End Function
    ''' <summary>
    ''' Uses Newtonsoft's default settings. Malformed JSON raises an exception from Newtonsoft.Json
    ''' rather than returning a default value.
    ''' </summary>
    Public Shared Function ReadFromJsonString(Of T As New)(jsonString As String) As T
        Return JsonConvert.DeserializeObject(Of T)(jsonString)
    End Function
    Private Sub Handler02(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler03(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler04(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler05(sender As Object, e As EventArgs)

    End Sub
    Private Sub Browser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)

    End Sub
    Private Sub Handler06(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler07(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler08(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler09(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler10(sender As Object, e As EventArgs)

    End Sub
    Private Sub GridCell_Event1(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
    Function Ordermanager(Exchange As String, Token As String, Quantity As String, tradetype As String, type As String, CoverPrice As String, BookPrice As String, TSL As String)

        Return Nothing
    End Function
    Private Sub Handler11(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler12(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler13(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler14(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler15(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler16(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler17(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler18(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler19(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler20(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler21(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler22(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler23(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler24(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler25(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler26(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler27(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler28(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler29(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler30(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler31(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler32(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler33(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler34(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler35(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler36(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler37(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler38(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler39(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler40(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler41(sender As Object, e As EventArgs)

    End Sub
    Private Sub GridCell_Event2(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
    Private Sub Handler42(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler43(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler44(sender As Object, e As EventArgs)

    End Sub
    Private Sub Worker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

    End Sub
    Private Sub Handler45(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler46(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler47(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler48(sender As Object, e As EventArgs)

    End Sub
    Private Function GetDateOfDay(day As DayOfWeek) As Date

        Return Nothing
    End Function
    ''' <summary>
    ''' Starts at the month's final day and steps back by the number of days since the most recent
    ''' Monday. DayOfWeek counts Sunday as 0 and Monday as 1. Adding 7 before Mod 7 keeps the offset
    ''' within 0 to 6 even for Sunday, because Visual Basic's Mod keeps the sign of a negative
    ''' dividend. A month outside 1 to 12, or an invalid year, makes DaysInMonth or the Date
    ''' constructor throw.
    ''' </summary>
    Public Shared Function LastMonday(year As Integer, month As Integer) As Date
        Dim lastDay As New Date(year, month, Date.DaysInMonth(year, month))
        ' If the last day is a Wednesday (3), the offset is (3 - 1 + 7) Mod 7 = 2, so the result
        ' is two days earlier. A Sunday (0) gives (0 - 1 + 7) Mod 7 = 6. A Monday (1) gives 7 Mod
        ' 7 = 0, so the last day itself is returned.
        Return lastDay.AddDays(-((lastDay.DayOfWeek - DayOfWeek.Monday + 7) Mod 7))
    End Function
    Private Sub Handler49(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler50(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler51(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler52(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler53(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler54(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler55(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler56(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler57(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler58(sender As Object, e As EventArgs)

    End Sub
    Private Sub Handler59(sender As Object, e As EventArgs)

    End Sub
    Private Sub Mouse_Event1(sender As Object, e As MouseEventArgs)

    End Sub
    Private Sub Handler60(sender As Object, e As EventArgs)

    End Sub
    Private Sub Cancel_Event1(sender As Object, e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub Handler61(sender As Object, e As EventArgs)

    End Sub
End Class
