''' <summary>
''' Drives the main editor window through its menu items, each test on a new window and folder,
''' checking editor text, saved files and modal captions. Answer must be called before the click
''' that opens a modal window, and Captions then lists what was shown.
''' </summary>
<TestFixture>
Public Class EditorTests
    Private main As WindowsForm1_f
    Private folder As String

    <SetUp>
    Public Sub StartMainWindow()
        ' With no answers given, any modal window shown while the window starts is closed, and
        ' Captions is emptied.
        Answer()
        main = New WindowsForm1_f()
        main.Show()
        ' A random name keeps each test's files apart; TearDown deletes the folder with its
        ' contents.
        folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
    End Sub

    <TearDown>
    Public Sub CloseMainWindow()
        main.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub

    <Test>
    Public Sub ConvertTurnsArduinoCppIntoLua()
        main.richTextBox1.Text = String.Join(vbLf, "int x = 5;", "void setup(){", "  Serial.print(x); // show", "  delay(1000);", "}")
        main.cToLuanToolStripMenuItem.PerformClick()
        ' Traced line by line: the semicolons go, int becomes local, void setup(){ becomes an
        ' empty line, Serial.print becomes print, // becomes --, delay becomes wait and } becomes
        ' end.
        Assert.AreEqual(String.Join(vbLf, "local x = 5", "", "  print(x) -- show", "  wait(1000)", "end"), main.richTextBox1.Text)
    End Sub

    <Test>
    Public Sub ExampleNotConvertedLoadsKnc()
        main.pasConvertiToolStripMenuItem.PerformClick()
        Assert.AreEqual(IO.File.ReadAllText("knc.rbxcpp"), main.richTextBox1.Text)
        ' Converting the unconverted example must give exactly the converted one.
        main.cToLuanToolStripMenuItem.PerformClick()
        Assert.AreEqual(IO.File.ReadAllText("kc.rbxcpp"), main.richTextBox1.Text)
    End Sub

    <Test>
    Public Sub ExampleConvertedLoadsKc()
        main.convertiToolStripMenuItem.PerformClick()
        Assert.AreEqual(IO.File.ReadAllText("kc.rbxcpp"), main.richTextBox1.Text)
    End Sub

    <Test>
    Public Sub ZoomSetsTheFactorOnOkOnly()
        ' Dialog1 is the shared instance, so the value set here is the one the zoom dialog shows.
        Dialog1.numericUpDown1.Value = 2
        Answer("OK")
        main.zoomToolStripMenuItem.PerformClick()
        Assert.AreEqual(2.0F, main.richTextBox1.ZoomFactor)

        main.richTextBox1.ZoomFactor = 1
        Dialog1.numericUpDown1.Value = 3
        ' Annuler is the cancel button's caption; the factor reset to 1 must stay.
        Answer("Annuler")
        main.zoomToolStripMenuItem1.PerformClick()
        Assert.AreEqual(1.0F, main.richTextBox1.ZoomFactor)
        ' Answer cleared Captions before the second click, so only its one window is listed.
        Assert.AreEqual({"Zoom"}, Captions)
    End Sub

    <Test>
    Public Sub AboutShowsNameAndVersion()
        Answer("OK")
        main.àProposToolStripMenuItem.PerformClick()
        Assert.AreEqual({"à propos"}, Captions)
        Assert.AreEqual("RobloxCPP Version 1.1.1.0", AboutBox1.labelProductName.Text & " " & AboutBox1.labelVersion.Text)
    End Sub

    <Test>
    Public Sub HowToUseShowsTheHelp()
        Answer("OK")
        main.howToUseToolStripMenuItem.PerformClick()
        Assert.AreEqual({"Comment utiliser le Logiciel ?"}, Captions)
        ' OK_Button's DialogResult is OK, so pressing it sets the form's result.
        Assert.AreEqual(DialogResult.OK, Dialog2.DialogResult)
    End Sub

    <Test>
    Public Sub OpenLoadsOnlyRbxcppProjects()
        IO.File.WriteAllText(IO.Path.Combine(folder, "project.rbxcpp"), "void loop(){}")
        IO.File.WriteAllText(IO.Path.Combine(folder, "notes.txt"), "not a project")
        main.openFileDialog1.FileName = IO.Path.Combine(folder, "project.rbxcpp")
        Answer("Open")
        main.ouvrirUnProjectToolStripMenuItem.PerformClick()
        Assert.AreEqual("void loop(){}", main.richTextBox1.Text)

        ' A name typed without its extension: the dialog's filter adds it.
        main.richTextBox1.Text = ""
        main.openFileDialog1.FileName = IO.Path.Combine(folder, "project")
        Answer("Open")
        main.ouvrirUnProjectToolStripMenuItem.PerformClick()
        Assert.AreEqual("void loop(){}", main.richTextBox1.Text)

        main.openFileDialog1.FileName = IO.Path.Combine(folder, "notes.txt")
        Answer("Open")
        main.ouvrirUnProjectToolStripMenuItem.PerformClick()
        ' notes.txt is not loaded: the text from the previous open stays.
        Assert.AreEqual("void loop(){}", main.richTextBox1.Text)
    End Sub

    <Test>
    Public Sub SaveWritesTheEditorToNameDotRbxcpp()
        main.richTextBox1.Text = "int led = 13;"
        ' The name has no extension; the saved file gets .rbxcpp.
        main.saveFileDialog1.FileName = IO.Path.Combine(folder, "project")
        Answer("Save")
        main.enregistrerSousLeProjectToolStripMenuItem.PerformClick()
        Assert.AreEqual("int led = 13;", IO.File.ReadAllText(IO.Path.Combine(folder, "project.rbxcpp")))
    End Sub

    <Test>
    Public Sub ColourPaintsTheSelection()
        main.richTextBox1.Select(0, 5)
        main.colorDialog1.Color = Drawing.Color.Red
        Answer("OK")
        main.colorToolStripMenuItem.PerformClick()
        ' ToArgb compares the colour values only, since Color equality also compares names.
        Assert.AreEqual(Drawing.Color.Red.ToArgb(), main.richTextBox1.SelectionColor.ToArgb())
    End Sub

    <Test>
    Public Sub CloseEndsTheProgram()
        main.fermerLeProgrammeToolStripMenuItem.PerformClick()
        Assert.IsFalse(main.Visible)
    End Sub

    <Test>
    Public Sub SecondInstanceEndsByItself()
        Dim dir = IO.Path.GetDirectoryName(GetType(WindowsForm1_f).Assembly.Location)
        Dim start As New ProcessStartInfo(IO.Path.Combine(dir, "RobloxCPP"), "RobloxCPP.exe") With {.WorkingDirectory = dir, .UseShellExecute = False}
        Using first = Process.Start(start)
            ' Three seconds give the first instance time to start before the second.
            Threading.Thread.Sleep(3000)
            Using second = Process.Start(start)
                Assert.IsTrue(second.WaitForExit(30000))
            End Using
            ' The first instance must be untouched by the second, then is killed so it does not
            ' outlive the test.
            Assert.IsFalse(first.HasExited)
            first.Kill()
        End Using
    End Sub
End Class
