' Asks the Windows wininet library whether the machine reports an internet connection;
' WindowsForm2_f calls IsConnected before its download.
Imports Microsoft.VisualBasic
Imports System
Imports System.Net.Mail
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Security.Cryptography

Public Class VelerSoftware_GeneralPlugin_Connecter_Internet
    Private Declare Function InternetGetConnectedState Lib "wininet.dll" (ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Boolean
    Public Shared Function IsConnected() As Boolean
        Dim flags As Integer
        ' flags receives connection-type bits but is ignored; only the Boolean result is returned.
        IsConnected = InternetGetConnectedState(flags, 0)
    End Function
End Class
