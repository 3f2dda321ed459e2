' Declares user32 functions for enumerating top-level windows, finding windows and child controls
' by class, caption or ID, reading window text, focusing a window, and sending or posting window
' messages, alongside message constants. The public buy and sell methods share one parameter shape
' for an order: Exchange, Instrument, OrderType, Symbol, Expiry, qty, Price, Tprice, Ptype,
' strikeprice and strikeoption, with most variants adding a client ID and passwords. Every
' parameter is a string, so any numeric parsing of quantities or prices has to happen inside the
' method bodies.
Imports WebSocketSharp
Imports System
Imports Newtonsoft.Json

Imports System.Text
Imports System.Globalization.CultureInfo
Imports System.Web.HttpUtility
Namespace NestPlugin
Partial Public Class PlaceOrder
    ''' <summary>
    ''' Matches the callback shape EnumWindows expects: it receives each top-level window handle
    ''' plus the lParam given to EnumWindows, and enumeration continues only while it returns
    ''' nonzero.
    ''' </summary>
    Private Delegate Function EnumWindowsProc(ByVal hwnd As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' Runs synchronously, invoking the callback once per top-level window before it returns, so
    ''' the delegate only has to stay referenced for the duration of the call.
    ''' </summary>
    Private Declare Function EnumWindows Lib "user32" (ByVal p0 As EnumWindowsProc, ByVal p1 As Integer) As Integer
    ''' <summary>
    ''' A Declare with no charset modifier marshals strings as ANSI and binds to the A-suffixed
    ''' export; passing Nothing for either argument lets that argument match any class or any title.
    ''' </summary>
    Private Declare Function FindWindow Lib "user32.dll" (ByVal p0 As String, ByVal p1 As String) As IntPtr
    Private Declare Function FindWindow2 Lib "user32.dll" (ByVal p0 As String) As IntPtr
    ''' <summary>
    ''' Searches the children of p0 that come after child p1 (IntPtr.Zero starts at the first child)
    ''' for class p2 and caption p3, so repeated calls that feed back the last result walk sibling
    ''' controls of the same class.
    ''' </summary>
    Private Declare Function FindWindowEx Lib "user32.dll" (ByVal p0 As IntPtr, ByVal p1 As IntPtr, ByVal p2 As String, ByVal p3 As String) As IntPtr
    Private Declare Function GetDesktopWindow Lib "user32" () As IntPtr
    ''' <summary>
    ''' Looks up a child control of window p0 by its control ID, the same ID that WM_COMMAND carries
    ''' in the low word of wParam.
    ''' </summary>
    Private Declare Function GetDlgItem Lib "user32.dll" (ByVal p0 As IntPtr, ByVal p1 As Integer) As IntPtr
    Private Declare Function GetParent Lib "user32" (ByVal p0 As Integer) As Integer
    Private Declare Function GetWindow Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer) As Integer
    Private Declare Function GetWindowLongA Lib "user32" (ByVal p0 As Integer, ByVal p1 As Integer) As Integer
    ''' <summary>
    ''' Declared as a Sub, so the copied length is discarded; p2 is the buffer size including the
    ''' terminating null, so the StringBuilder needs at least that much capacity or the text is cut
    ''' short.
    ''' </summary>
    Private Declare Sub GetWindowText Lib "user32.dll" (ByVal p0 As Integer, ByVal p1 As System.Text.StringBuilder, ByVal p2 As Integer)
    Private Declare Function IsWindowVisible Lib "user32" (ByVal p0 As Integer) As Integer
    ''' <summary>
    ''' Auto marshaling picks the wide-character export on Unicode systems; posting only queues the
    ''' message and returns at once, so the target may not have handled it yet when the next call
    ''' runs.
    ''' </summary>
    Private Declare Auto Function PostMessage Lib "user32.dll" Alias "PostMessage" (ByVal p0 As IntPtr, ByVal p1 As Integer, ByVal p2 As IntPtr, ByVal p3 As Integer) As Integer
    ''' <summary>
    ''' The String lParam is marshaled as a pointer to a temporary ANSI copy, which suits messages
    ''' that take text; the call blocks until the target window procedure returns its result.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" (ByVal p0 As IntPtr, ByVal p1 As UInteger, ByVal p2 As IntPtr, ByVal p3 As String) As IntPtr
    Private Declare Function SetForegroundWindow Lib "user32.dll" (ByVal p0 As Integer) As Integer

    ''' <summary>
    ''' Standard value of the message a control sends its parent when notifying it; wParam packs the
    ''' notification code in the high word and the control ID in the low word.
    ''' </summary>
    Const WM_COMMAND = &H111


    Const UM_Empty As UInt32 = 16

    Const Zoom As UInt32 = 245

    Const LeftZero As UInt32 = 12

    Const LB_SETCARETINDEX As UInt32 = 334

    Const LB_SELECTSTRING As UInt32 = 332

    Const LB_FINDSTRING As UInt32 = 333

    Const LB_SETCURSEL As UInt32 = 7

    Const WM_CHAR_ As UInt32 = 8


    Const LB_GETTEXT As UInt32 = 336


    Const SW_Moment = 1

    Const Minute2 As UInt32 = 4096

    Const Minute As UInt32 = 4100

    Const VK = 48401
    Const BN_CLICKED = 335

    Const CB_FINDSTRINGEXACT = 344

    Const CB_GETCURSEL = 327

    Const GM5 As UInt32 = 4099

    ''' <summary>
    ''' Returns 0 whatever target, id and hwnd are passed, so callers never get a nonzero handle
    ''' from it.
    ''' </summary>
    Private Shared Function GetControlHandle(ByVal target As Object, ByVal id As Integer, ByVal hwnd As IntPtr) As Integer
        Return 0
    End Function

    Private Shared Sub SelectControlItem(ByVal target As Object, ByVal id As Integer, ByVal hwnd As IntPtr)

    End Sub

    ''' <summary>
    ''' Returning 0 tells EnumWindows to stop, so when this is the callback the enumeration ends
    ''' after the first top-level window it is given.
    ''' </summary>
    Private Shared Function EnumWindowsCallback(ByVal hwnd As Integer, ByVal lParam As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' The variants whose names end in 2 take a pass argument in addition to loginpass and
    ''' transpass; the others carry only ClientID, loginpass and transpass.
    ''' </summary>
    Public Sub NowBuyOrder2(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal pass As String, ByVal loginpass As String, ByVal transpass As String)

    End Sub

    Public Sub NowSellOrder2(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal pass As String, ByVal loginpass As String, ByVal transpass As String)


    End Sub

    Public Sub NestBuyOrder2(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal pass As String, ByVal loginpass As String, ByVal transpass As String)

    End Sub


    Public Sub NowBuyOrder(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal loginpass As String, ByVal transpass As String)

    End Sub


    Public Sub NowSellOrder(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal loginpass As String, ByVal transpass As String)


    End Sub
    Public Sub NestSellOrder2(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal pass As String, ByVal loginpass As String, ByVal transpass As String)

    End Sub


    Public Sub NestBuyOrder(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal loginpass As String, ByVal transpass As String)

    End Sub


    Public Sub NestSellOrder(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String, ByVal ClientID As String, ByVal loginpass As String, ByVal transpass As String)


    End Sub

    ''' <summary>
    ''' Unlike the other order methods, this pair takes only the order fields, with no ClientID or
    ''' password arguments.
    ''' </summary>
    Public Sub OdinBuyOrder(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String)

    End Sub

    Public Sub OdinSellOrder(ByVal Exchange As String, ByVal Instrument As String, ByVal OrderType As String, ByVal Symbol As String, ByVal Expiry As String, ByVal qty As String, ByVal Price As String, ByVal Tprice As String, ByVal Ptype As String, ByVal strikeprice As String, ByVal strikeoption As String)


    End Sub
   
End Class
End Namespace
