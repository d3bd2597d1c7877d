''' <summary>
''' The registration window that SplashScreen1 shows when it closes and this window is not already open.
''' </summary>
Public Class FormReg1
    Inherits Form
End Class
