Partial Public Class SplashScreen1

    ''' <summary>The commands Startup sends to the splash screen through SplashScreenManager.SendCommand.</summary>
    Public Enum SplashScreenCommand
        updateStatus
    End Enum

End Class
