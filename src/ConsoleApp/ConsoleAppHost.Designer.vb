Option Strict On
Option Explicit On


Imports Ralderia
Namespace Global.ConsoleApp
Partial Friend Class ConsoleAppHost
    Inherits Global.Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase

End Class
End Namespace
