''' <summary>
''' The update check and What's News, against the update-server stand-in that run.sh starts. The
''' program downloads into Application.StartupPath, the test host's folder, whatever its working
''' folder: each test starts it in a folder of its own.
''' </summary>
<TestFixture>
Public Class UpdateTests
    Private main As WindowsForm1_f
    Private previousFolder As String
    Private folder As String

    <SetUp>
    Public Sub StartMainWindow()
        Answer()
        main = New WindowsForm1_f()
        main.Show()
        previousFolder = Environment.CurrentDirectory
        folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Environment.CurrentDirectory = folder
        Serve("app.example/RobloxCPP/version.txt", "1.2.0.0")
        Serve("news.example/RobloxCPP/News.txt", "RobloxC++ 1.2 : les boucles for")
    End Sub

    <TearDown>
    Public Sub CloseMainWindow()
        ' Downloads land in the shared StartupPath, not the test's folder, so each is deleted;
        ' File.Delete does not throw when one is absent.
        For Each download In {"version.txt", "updateDiscreption.txt", "Update.exe", "News.txt"}
            IO.File.Delete(Downloaded(download))
        Next
        Environment.CurrentDirectory = previousFolder
        IO.Directory.Delete(folder, True)
        main.Dispose()
    End Sub

    Private Shared Sub Serve(file As String, text As String)
        Dim served = IO.Path.Combine(Environment.GetEnvironmentVariable("UPDATE_SERVER_WWW"), file)
        If text Is Nothing Then IO.File.Delete(served) Else IO.File.WriteAllText(served, text)
    End Sub

    Private Shared Function Downloaded(file As String) As String
        Return IO.Path.Combine(Application.StartupPath, file)
    End Function

    <Test>
    Public Sub NewerVersionCancelledLeavesNoDownload()
        Answer("Cancel")
        main.rechercherDesMiseÀJoursToolStripMenuItem.PerformClick()
        ' Cancelling the one message ends the check with neither download left.
        Assert.AreEqual({"RobloxC++"}, Captions)
        Assert.IsFalse(IO.File.Exists(Downloaded("version.txt")))
        Assert.IsFalse(IO.File.Exists(Downloaded("updateDiscreption.txt")))
    End Sub

    <Test>
    Public Sub NewerVersionAcceptedSavesTheProjectAndStartsTheUpdater()
        Dim projects = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Mes Projects RobloxCPP")
        ' The projects folder is deleted afterwards only when this test made it.
        Dim hadProjects = IO.Directory.Exists(projects)
        main.richTextBox1.Text = "int led = 13;"
        ' One left from an earlier check that failed: the new one takes its place.
        IO.File.WriteAllText(Downloaded("version.txt"), "1.1.1.0")
        Answer("OK", "OK")
        main.rechercherDesMiseÀJoursToolStripMenuItem.PerformClick()
        Try
            Assert.AreEqual({"RobloxC++", "RobloxC++"}, Captions)
            Assert.IsTrue(IO.File.Exists(Downloaded("Update.exe")))
            ' The editor text is saved as 1.rbxcpp in the projects folder.
            Assert.AreEqual("int led = 13;", IO.File.ReadAllText(IO.Path.Combine(projects, "1.rbxcpp")))
            For wait = 1 To 50
                If IO.File.Exists("stand-ins.log") Then Exit For
                Threading.Thread.Sleep(200)
            Next
            StringAssert.EndsWith(" stand-in: started" & vbLf, IO.File.ReadAllText("stand-ins.log"))
        Finally
            If Not hadProjects Then IO.Directory.Delete(projects, True)
        End Try
    End Sub

    <Test>
    Public Sub CurrentVersionSaysSoAndRemovesTheDownload()
        ' A trailing line feed must not make the same version look newer.
        For Each version In {"1.1.1.0", "1.1.1.0" & vbLf}
            Serve("app.example/RobloxCPP/version.txt", version)
            Answer("OK")
            main.rechercherDesMiseÀJoursToolStripMenuItem.PerformClick()
            ' The version is passed as the message, so a failure names the case.
            Assert.AreEqual({"RobloxC++"}, Captions, version)
            Assert.IsFalse(IO.File.Exists(Downloaded("version.txt")))
        Next
    End Sub

    <Test>
    Public Sub WhatsNewsRefreshShowsTheNewsAndRemovesTheFile()
        ' Refresh fetches the news and Exit closes the next window; both are captioned RobloxC++.
        Answer("Refresh", "Exit")
        main.whatsNewsToolStripMenuItem.PerformClick()
        Assert.AreEqual({"RobloxC++", "RobloxC++"}, Captions)
        Assert.AreEqual("RobloxC++ 1.2 : les boucles for", WindowsForm2.label1.Text)
        Assert.IsFalse(IO.File.Exists(Downloaded("News.txt")))
    End Sub

    <Test>
    Public Sub WhatsNewsMissingOnTheServerShowsTheError()
        Serve("news.example/RobloxCPP/News.txt", Nothing)
        Answer("Refresh", "OK", "Exit")
        main.whatsNewsToolStripMenuItem.PerformClick()
        ' The server's 404 adds an error box captioned RobloxCPP between the two, answered OK.
        Assert.AreEqual({"RobloxC++", "RobloxCPP", "RobloxC++"}, Captions)
    End Sub
End Class
