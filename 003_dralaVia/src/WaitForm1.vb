''' <summary>
''' Wait form shown by SplashScreenManager while a long job runs.
''' </summary>
Public Class WaitForm1
End Class
