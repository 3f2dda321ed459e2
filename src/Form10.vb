' On load, logs in to Alice Blue with credentials from application settings and downloads the NSE,
' BSE and MCX contract masters. It then looks up one option scrip and writes chart history for the
' stored token to the console. The client is a Shared field created during login, so login must
' run before the lookup and history calls. The tick handler keeps the rich text box bounded by
' clearing it once it passes 3000 lines.
Imports OptionEdge.API.AliceBlue
Imports OptionEdge.API.AliceBlue.Records
Imports WebSocketSharp
Imports AutoUpdaterDotNET
Imports System.Security.Cryptography
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Net.WebRequestMethods
Imports OptionEdge.API.AliceBlue.Responses.Master
Imports System.Runtime.Serialization.Formatters.Binary
Public Class Form10
    ''' <summary>
    ''' Shared initializers copy these settings once, when the class is first used, so later changes
    ''' to My.Settings do not reach these fields.
    ''' </summary>
    Private Shared Latest_Token As String = My.Settings.Latest_Token
    Private Shared UCC As String = My.Settings.UCC
    Private Shared Password As String = My.Settings.Password
    Private Shared B64 As String = My.Settings.B64
    Private Shared YOB As String = My.Settings.YOB

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Shared Settings As Settings
    Private Shared tuxClient As IAliceBlue
    Private Shared ticker As Ticker

    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        login_to_aliceblue()
        subscribetomonths()
        RunTheCode(Latest_Token)
    End Sub
    Private tokenid As String
    Private token As String
    Private Sub ReceiveTick(ByVal c As Tick)
        Try

            If RichTextBox1.Lines.Count > 3000 Then
                RichTextBox1.Clear()
            End If

        Catch

        End Try
    End Sub
    Private Sub TraceOptionChain()

    End Sub
    Private Sub login_to_aliceblue()
        Console.WriteLine("I am here in login sub")
        tuxClient = New AliceBlue()
        ' The session response is handed back to the same client so that its later requests run
        ' under that session.
        Dim AuthResponse As Responses.Session.UserSessionResponse = tuxClient.GetSessionID(UCC, Password, B64, YOB)
        tuxClient.SetSessionID(AuthResponse)
        Dim status As String = tuxClient.GetContractMaster("NSE")
        Dim status2 As String = tuxClient.GetContractMaster("BSE")
        Dim status3 As String = tuxClient.GetContractMaster("MCX")

    End Sub
    Private Sub subscribetomonths()
        Dim contract As Contract = Nothing

        Dim item As Contract = tuxClient.GetScripInfo("NSE", "NIFTY 13 NOV 2025 CE 26100.00", contract)

    End Sub
    Private Sub RunTheCode(ByVal token As String)
        Dim responsestring As String = tuxClient.ChartHistory(token, "1", "2025-11-28")
        Console.WriteLine(responsestring)
    End Sub



End Class
