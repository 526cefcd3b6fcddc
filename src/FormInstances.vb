' Holds one shared instance of each form, created when the module is first used, so every caller
' that goes through these properties gets the same form object.
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Security.Cryptography

Public Module FormInstances
    Public Property AboutBox1 As New AboutBox1_f
    Public Property Dialog1 As New Dialog1_f
    Public Property Dialog2 As New Dialog2_f
    Public Property SplashScreen1 As New SplashScreen1_f
    Public Property WindowsForm1 As New WindowsForm1_f
    Public Property WindowsForm2 As New WindowsForm2_f
End Module
