''' <summary>
''' Same splash screen and timer hand-on, showing a different picture.
''' </summary>
Public Class SplashScreenPro
    Inherits SplashScreen

    Public Sub New()
        MyBase.New()

        Me.picSplash.Image = My.Resources.XMLSplashPro
    End Sub
End Class
