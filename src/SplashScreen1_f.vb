''' <summary>
''' Created by the forms module; nothing shows it.
''' </summary>
Public Class SplashScreen1_f
    Inherits System.Windows.Forms.Form

End Class
