' Stand-in for one member of Visual Basic's run-time that fails under Mono:
' My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption) throws DirectoryNotFoundException
' there. Compiled into the program, it gives My.Computer a FileSystem with just the members the
' program calls through it, each handed on to Microsoft.VisualBasic.FileIO.FileSystem, whose
' DeleteFile works.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New MyComputerFileSystem
    End Class

    Friend Class MyComputerFileSystem
        Public Function ReadAllText(file As String, encoding As System.Text.Encoding) As String
            Return Microsoft.VisualBasic.FileIO.FileSystem.ReadAllText(file, encoding)
        End Function

        Public Sub WriteAllText(file As String, text As String, append As Boolean)
            Microsoft.VisualBasic.FileIO.FileSystem.WriteAllText(file, text, append)
        End Sub

        Public Sub DeleteFile(file As String, showUI As Microsoft.VisualBasic.FileIO.UIOption, recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub

        Public Function GetFileInfo(file As String) As System.IO.FileInfo
            Return Microsoft.VisualBasic.FileIO.FileSystem.GetFileInfo(file)
        End Function

        Public Function DirectoryExists(directory As String) As Boolean
            Return Microsoft.VisualBasic.FileIO.FileSystem.DirectoryExists(directory)
        End Function

        Public Sub CreateDirectory(directory As String)
            Microsoft.VisualBasic.FileIO.FileSystem.CreateDirectory(directory)
        End Sub
    End Class
End Namespace
