''' <summary>
''' Fills the about box's name and version labels from the application's assembly information when
''' it loads, showing any error in a message box.
''' </summary>
Public Class AboutBox1_f
    Public Sub AboutBox1_f_Load(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.labelProductName.Text = My.Application.Info.ProductName
            Me.labelVersion.Text = "Version " & My.Application.Info.Version.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

End Class
