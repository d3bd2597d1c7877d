''' <summary>
''' The registration window that SplashScreen1 shows when it closes with no other form open.
''' </summary>
Public Class FormReg1
    Inherits Form
End Class
