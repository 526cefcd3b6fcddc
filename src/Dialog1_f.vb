''' <summary>
''' Copies the zoom dialog's number into the shared zoom value when OK is clicked, reporting any
''' error in a message box.
''' </summary>
Public Class Dialog1_f
    Public Sub OK_Button_Click(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ProgramVariables.value_zoom = numericUpDown1.Value
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

End Class
