''' <summary>
''' The update check and What's News, against the update-server stand-in that run.sh starts. The
''' program downloads into its working folder and reads from Application.StartupPath: started as
''' README says, both are its own folder, so each test makes the test host's folder its working
''' folder.
''' </summary>
<TestFixture>
Public Class UpdateTests
    Private main As WindowsForm1_f
    Private previousFolder As String

    <SetUp>
    Public Sub StartMainWindow()
        Answer()
        main = New WindowsForm1_f()
        main.Show()
        previousFolder = Environment.CurrentDirectory
        Environment.CurrentDirectory = Application.StartupPath
        Serve("app.example/RobloxCPP/version.txt", "1.2.0.0")
        Serve("news.example/RobloxCPP/News.txt", "RobloxC++ 1.2 : les boucles for")
    End Sub

    <TearDown>
    Public Sub CloseMainWindow()
        For Each download In {"version.txt", "updateDiscreption.txt", "Update.exe", "News.txt", "stand-ins.log"}
            IO.File.Delete(download)
        Next
        Environment.CurrentDirectory = previousFolder
        main.Dispose()
    End Sub

    Private Shared Sub Serve(file As String, text As String)
        Dim served = IO.Path.Combine(Environment.GetEnvironmentVariable("UPDATE_SERVER_WWW"), file)
        If text Is Nothing Then IO.File.Delete(served) Else IO.File.WriteAllText(served, text)
    End Sub

    <Test>
    Public Sub NewerVersionCancelledLeavesNoDownload()
        Answer("Cancel")
        main.rechercherDesMiseÀJoursToolStripMenuItem.PerformClick()
        Assert.AreEqual({"RobloxC++"}, Captions)
        Assert.IsFalse(IO.File.Exists("version.txt"))
        Assert.IsFalse(IO.File.Exists("updateDiscreption.txt"))
    End Sub

    <Test>
    Public Sub NewerVersionAcceptedSavesTheProjectAndStartsTheUpdater()
        Dim projects = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Mes Projects RobloxCPP")
        Dim hadProjects = IO.Directory.Exists(projects)
        main.richTextBox1.Text = "int led = 13;"
        Answer("OK", "OK")
        main.rechercherDesMiseÀJoursToolStripMenuItem.PerformClick()
        Try
            Assert.AreEqual({"RobloxC++", "RobloxC++"}, Captions)
            Assert.IsTrue(IO.File.Exists("Update.exe"))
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
        Serve("app.example/RobloxCPP/version.txt", "1.1.1.0")
        Answer("OK")
        main.rechercherDesMiseÀJoursToolStripMenuItem.PerformClick()
        Assert.AreEqual({"RobloxC++"}, Captions)
        Assert.IsFalse(IO.File.Exists("version.txt"))
    End Sub

    <Test>
    Public Sub WhatsNewsRefreshShowsTheNewsAndRemovesTheFile()
        Answer("Refresh", "Exit")
        main.whatsNewsToolStripMenuItem.PerformClick()
        Assert.AreEqual({"RobloxC++", "RobloxC++"}, Captions)
        Assert.AreEqual("RobloxC++ 1.2 : les boucles for", WindowsForm2.label1.Text)
        Assert.IsFalse(IO.File.Exists("News.txt"))
    End Sub

    <Test>
    Public Sub WhatsNewsMissingOnTheServerShowsTheError()
        Serve("news.example/RobloxCPP/News.txt", Nothing)
        Answer("Refresh", "OK", "Exit")
        main.whatsNewsToolStripMenuItem.PerformClick()
        Assert.AreEqual({"RobloxC++", "RobloxCPP", "RobloxC++"}, Captions)
    End Sub
End Class
