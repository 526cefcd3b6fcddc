''' <summary>
''' Main window of a single-form text editor, together with its startup routine. Main refuses to
''' start a second copy, requires .NET Framework 3.5 in the registry, stores the command-line
''' arguments in ALL_ARGUMENTS_APPLICATIONS and then runs this form. Every menu handler acts on
''' richTextBox1: opening and saving .rbxcpp files, loading two fixed sample files, recolouring,
''' zooming, and rewriting C-like code into Lua-like code through ordered string replacements.
''' check_for_updates downloads version files, compares them with the assembly version and can save
''' the editor text before exiting for an updater. Each handler wraps its work in a Try that reports
''' failures in a message box.
''' </summary>
Public Class WindowsForm1_f

    Public Sub New()
        InitializeComponent()
    End Sub

    <STAThread()>
    Shared Sub Main()

        ' Visual styles must be enabled before any window is created, so this comes first.
        Application.EnableVisualStyles()

        ' Starts as False and becomes True at the first process with the watched name, which can
        ' be this process itself.
        Dim runningIntance As Boolean

        For Each proc As Process In Process.GetProcesses
            ' With one copy already running plus this one, the first match sets the flag and the
            ' second match kills the current process, so only the earlier copy survives.
            If proc.ProcessName = "RobloxCPP" And runningIntance = True Then
                Process.GetCurrentProcess.Kill()
            ElseIf proc.ProcessName = "RobloxCPP" And runningIntance = False Then
                runningIntance = True
            End If
        Next

        ' GetValue returns Nothing when the key or the Version value is absent; either case is
        ' treated as the framework not being installed.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\NET Framework Setup\NDP\v3.5", "Version", Nothing) Is Nothing Then
            MessageBox.Show("The .Net Framework 3.5 was not found. RobloxCPP can't start without it. Please install the .Net Framework 3.5 and try again.", "RobloxC++", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After the message, the download page opens in the default handler and End stops the
            ' process before any form exists.
            Process.Start("http://www.microsoft.com/downloads/details.aspx?FamilyId=333325FD-AE52-4E35-B531-508D977D32A6&displaylang=fr")
            End
        End If

        ' Resource lookups use the invariant culture whatever the machine's language is.
        My.Resources.Culture = Globalization.CultureInfo.InvariantCulture
        ' This must run before the first window is created, which is why it comes ahead of
        ' Application.Run.
        Application.SetCompatibleTextRenderingDefault(False)

        ' The first element of GetCommandLineArgs is the program path, so comparing against
        ' ExecutablePath drops it.
        For Each Argument As String In Environment.GetCommandLineArgs
            If Argument <> Application.ExecutablePath Then
                ' Grows the array by one slot per kept argument: at length 0, ReDim to upper bound
                ' 0 gives length 1 and the value goes to index 0.
                ReDim Preserve ALL_ARGUMENTS_APPLICATIONS(ALL_ARGUMENTS_APPLICATIONS.Length)
                ALL_ARGUMENTS_APPLICATIONS(ALL_ARGUMENTS_APPLICATIONS.Length - 1) = Argument
            End If
        Next

        Application.Run(New WindowsForm1_f())

    End Sub

    Sub check_for_updates(sender As Object, e As EventArgs) Handles rechercherDesMiseÀJoursToolStripMenuItem.Click

        Try

            ' Without a connection, the Else branch only warns and nothing is downloaded.
            conncted_yes_or_no = IsConnected()

            If conncted_yes_or_no = True Then
                ' Wait is True, so Shell blocks until the hidden download ends; --allow-overwrite
                ' replaces a version.txt left by an earlier check.
                Shell("aria2c --allow-overwrite=true -d """ & Application.StartupPath & """ https://app.example/RobloxCPP/version.txt", AppWinStyle.Hide, True)
                lecture_of_the_recent_version = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "/version.txt", System.Text.Encoding.Default)
                version_of_software = My.Application.Info.Version.ToString

                If New Version(version_of_software) < New Version(lecture_of_the_recent_version) Then
                    Shell("aria2c --allow-overwrite=true -d """ & Application.StartupPath & """ https://app.example/RobloxCPP/updateDiscreption.txt", AppWinStyle.Hide, True)
                    discreption_of_update = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "/updateDiscreption.txt", System.Text.Encoding.Default)
                    ' The dialog result is kept as text, so the check below compares it with the
                    ' string "OK".
                    reponce_of_the_mise_a_jour = MessageBox.Show("Une mise à jour disponible peut être installer " + System.Environment.NewLine + "Version : " & lecture_of_the_recent_version & System.Environment.NewLine & "Description :" & System.Environment.NewLine & discreption_of_update & System.Environment.NewLine & System.Environment.NewLine & "Voulez-vous l'installer ?", "RobloxC++", MessageBoxButtons.OKCancel, MessageBoxIcon.Information).ToString
                    If reponce_of_the_mise_a_jour = "OK" Then
                        ' Both downloaded text files are removed before Update.exe is fetched, so
                        ' the next check downloads them again.
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/updateDiscreption.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/version.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                        Shell("aria2c --allow-overwrite=true -d """ & Application.StartupPath & """ https://app.example/RobloxCPP/Update.exe", AppWinStyle.Hide, True)
                        reponce_of_the_mise_a_jour = MessageBox.Show("La mise à jour a été installé avec succés,vous voulez que nous enregistre votre project avant que nous arréte le logiciel ?", "RobloxC++", MessageBoxButtons.OKCancel, MessageBoxIcon.Information).ToString
                        If reponce_of_the_mise_a_jour = "OK" Then
                            ' The project folder sits under My Documents and is created the first
                            ' time it is missing.
                            recherche_dossier = My.Computer.FileSystem.DirectoryExists(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "/Mes Projects RobloxCPP")
                            If recherche_dossier = False Then
                                My.Computer.FileSystem.CreateDirectory(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "/Mes Projects RobloxCPP")
                                lecture_of_richtextbox = Me.richTextBox1.Text
                                ' The editor text always goes to the fixed name 1.rbxcpp; passing
                                ' False for append overwrites any earlier save.
                                My.Computer.FileSystem.WriteAllText(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "/Mes Projects RobloxCPP/1.rbxcpp", lecture_of_richtextbox, False)
                                Application.Exit()
                                ' After a newly created folder this branch starts script.bat,
                                ' while the other two branches start Updater.exe.
                                Process.Start("script.bat")
                            Else
                                lecture_of_richtextbox = Me.richTextBox1.Text
                                My.Computer.FileSystem.WriteAllText(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "/Mes Projects RobloxCPP/1.rbxcpp", lecture_of_richtextbox, False)
                                Application.Exit()
                                Process.Start("Updater.exe")
                            End If
                        Else
                            Application.Exit()
                            Process.Start("Updater.exe")
                        End If
                    Else
                        ' On cancel, both downloaded files are deleted and the editor is left
                        ' unchanged.
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/updateDiscreption.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/version.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    End If
                Else
                    ' Only version.txt was downloaded on this path, so it is the only file
                    ' deleted.
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/version.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    MessageBox.Show("Vous avez une version recent de logiciel" + System.Environment.NewLine + "Version : " & lecture_of_the_recent_version, "RobloxC++", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Vous n'etes pas connecter a l'internet", "RobloxC++", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Sub save_as(sender As Object, e As EventArgs) Handles enregistrerSousLeProjectToolStripMenuItem.Click

        Try
            If Me.saveFileDialog1.ShowDialog = DialogResult.OK Then
                ' If the dialog is cancelled, the path is cleared and nothing is written.
                chemin_save_as = Me.saveFileDialog1.FileName
            Else
                chemin_save_as = Nothing
                Exit Sub
            End If

            lecture_of_richtextbox = Me.richTextBox1.Text
            ' The extension is added only when missing: "C:\p\proj" becomes "C:\p\proj.rbxcpp".
            ' EndsWith is case-sensitive here, so "proj.RBXCPP" still gets the suffix.
            My.Computer.FileSystem.WriteAllText(chemin_save_as & If(chemin_save_as.EndsWith(".rbxcpp"), "", ".rbxcpp"), lecture_of_richtextbox, False)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Sub kill_script_pas_converti(sender As Object, e As EventArgs) Handles pasConvertiToolStripMenuItem.Click

        Try
            ' The relative name is resolved against the current working directory, not the
            ' executable's folder.
            lecture_open_file = My.Computer.FileSystem.ReadAllText("knc.rbxcpp", System.Text.Encoding.Default)
            Me.richTextBox1.Text = lecture_open_file

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' The order of replacements matters, and each one rewrites the whole text in turn.
    ''' </summary>
    Sub convert(sender As Object, e As EventArgs) Handles cToLuanToolStripMenuItem.Click

        Try
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("#", "")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("define", "local")
            ' The setup and loop headers are removed before "void" is rewritten; otherwise they
            ' would become "local function setup(){".
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("void setup(){", "")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("void loop(){", "")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("void", "local function")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace(";", "")
            ' "int" also matches inside "print" and "println", making "prlocal"; the replacement
            ' two lines down turns that back, so "Serial.println(x);" ends as "println(x)".
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("int", "local")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("{", "")
            ' Each closing brace becomes "end"; the opening braces were already removed, so block
            ' starts leave nothing behind.
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("}", "end")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("prlocal", "print")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("delay", "wait")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("Serial.", "")
            Me.richTextBox1.Text = Me.richTextBox1.Text.Replace("//", "--")

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Sub close_program(sender As Object, e As EventArgs) Handles fermerLeProgrammeToolStripMenuItem.Click

        Try
            Application.Exit()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Public Sub àProposToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles àProposToolStripMenuItem.Click

        Try

            AboutBox1.ShowDialog()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Sub zoom(sender As Object, e As EventArgs) Handles zoomToolStripMenuItem.Click

        Try
            reponce_dialog_zoom = Dialog1.ShowDialog().ToString

            ' value_zoom is turned into text and VB converts it back to the Single ZoomFactor; a
            ' value that does not convert, or that the control rejects, ends in the Catch.
            Me.richTextBox1.ZoomFactor = "" & value_zoom & ""

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' DoWork runs on a worker thread. CancelAsync only sets the cancellation request flag and does
    ''' not stop the script that was started.
    ''' </summary>
    Sub backgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles backgroundWorker1.DoWork

        Try

            Process.Start("script.bat")
            Me.backgroundWorker1.CancelAsync()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Sub open(sender As Object, e As EventArgs) Handles ouvrirUnProjectToolStripMenuItem.Click

        Try

            If Me.openFileDialog1.ShowDialog = DialogResult.OK Then
                ' Every selected name is kept, but only the first file, through FileName, is read
                ' below.
                open_file = Me.openFileDialog1.FileNames
            Else
                ' An upper bound of -1 leaves open_file as an empty array.
                ReDim open_file(-1)
                Exit Sub
            End If

            LabelStat.Visible = True
            ProgressBarstat.Visible = True
            LabelStat.Text = "Chargement"
            ProgressBarstat.Value = 10

            name_file_open = Me.openFileDialog1.SafeFileName

            chemin_open_file = Me.openFileDialog1.FileName

            ' The extension comes from the bare file name and must equal ".rbxcpp" exactly; any
            ' other file is not loaded and the status controls are hidden again.
            extention_open_file = My.Computer.FileSystem.GetFileInfo(name_file_open).Extension
            If extention_open_file = ".rbxcpp" Then

                lecture_open_file = My.Computer.FileSystem.ReadAllText(chemin_open_file, System.Text.Encoding.Default)

                Me.richTextBox1.Text = lecture_open_file

                LabelStat.Text = "Le project a été chargé avec succés"
                ProgressBarstat.Value = 100
                ' The label and progress bar are hidden straight after success, so they show only
                ' while the file is being read.
                LabelStat.Visible = False
                ProgressBarstat.Visible = False

            Else
                ProgressBarstat.Value = 25
                LabelStat.Text = "Le fichier n'est pas valide"
                ProgressBarstat.Visible = False
                LabelStat.Visible = False
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Public Sub howToUseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles howToUseToolStripMenuItem.Click

        Try
            Dialog2.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Sub zoom_right_click(sender As Object, e As EventArgs) Handles zoomToolStripMenuItem1.Click

        Try
            reponce_dialog_zoom = Dialog1.ShowDialog().ToString
            ' Unlike the menu-bar zoom, this applies the zoom only when the dialog returns OK.
            If reponce_dialog_zoom = "OK" Then
                Me.richTextBox1.ZoomFactor = "" & value_zoom & ""
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Sub kill_script_converti(sender As Object, e As EventArgs) Handles convertiToolStripMenuItem.Click

        Try
            ' Like the unconverted sample, this name is resolved against the current working
            ' directory.
            lecture_open_file = My.Computer.FileSystem.ReadAllText("kc.rbxcpp", System.Text.Encoding.Default)
            Me.richTextBox1.Text = lecture_open_file
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Sub color(sender As Object, e As EventArgs) Handles colorToolStripMenuItem.Click

        Try
            If Me.colorDialog1.ShowDialog() = DialogResult.OK Then
                ' Only the current selection, or text typed at the caret, gets the chosen colour.
                Me.richTextBox1.SelectionColor = Me.colorDialog1.Color
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub robloxCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles robloxCToolStripMenuItem.Click

        Try
            ' The address opens in the system's default handler.
            Process.Start("https://app.example/robloxc")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub whatsNewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles whatsNewsToolStripMenuItem.Click

        Try
            ' Shown modally, so the editor waits until this form is closed.
            WindowsForm2.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "RobloxCPP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
