''' <summary>
''' The main window that SplashScreen1 shows once its fade out ends.
''' </summary>
Public Class main_window
    Inherits System.Windows.Forms.Form

End Class
