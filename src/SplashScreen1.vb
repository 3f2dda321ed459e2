' A sealed splash form whose Load handler and Timer1 tick handler have no statements, so loading
' and ticking change nothing.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports AutoUpdaterDotNET
<License(LicenseType.Licensed)>
Public NotInheritable Class SplashScreen1
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick



       
    End Sub

    ''' <summary>
    ''' It has no Handles clause, so it runs only if attached by AddHandler.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
