Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Net.Mail
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Security.Cryptography


Public Class WindowsForm2_f
    Public Sub button1_Click(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles button1.Click
        Try
            ProgramVariables.connection_check = VelerSoftware_GeneralPlugin_Connecter_Internet.IsConnected()
            If ProgramVariables.connection_check = True Then

                progressBar1.Visible = True
                label3.Text = "Downloading the files ..."
                progressBar1.Value = 10
                ' Wait is True, so the UI thread blocks until aria2c exits; the quotes keep a
                ' startup path that contains spaces as one argument, and the overwrite option lets
                ' a leftover News.txt be replaced.
                Shell("aria2c --allow-overwrite=true -d """ & Application.StartupPath & """ https://news.example/RobloxCPP/News.txt", AppWinStyle.Hide, True)
                label3.Text = "Loading the file..."
                progressBar1.Value = 65
                ' If the download produced no file, this throws and the Catch shows the message;
                ' Encoding.Default decodes the text with the system's default code page.
                ProgramVariables.read_file = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "/News.txt", System.Text.Encoding.Default)
                progressBar1.Value = 95
                label1.Text = ProgramVariables.read_file
                ' The file is deleted permanently rather than sent to the Recycle Bin, so each
                ' click starts with no local copy.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/News.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                progressBar1.Value = 100
                progressBar1.Visible = False
                label3.Text = ""
            Else
                MessageBox.Show("Please connect to the internet and retry again", "RobloxC++", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub button2_Click(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles button2.Click
        Try
            Me.DialogResult = DialogResult.None
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

End Class
