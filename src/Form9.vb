' A Windows Forms form whose Button1 and Button2 click handlers contain no statements, so clicks
' change nothing.
Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
       

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
       

    End Sub
End Class
