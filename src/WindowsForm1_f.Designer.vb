Partial Class WindowsForm1_f
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WindowsForm1_f))
        Me.menuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.robloxCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ouvrirUnProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.enregistrerSousLeProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.examplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.killScriptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pasConvertiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.convertiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.howToUseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.àProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.rechercherDesMiseÀJoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.whatsNewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.convertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cToLuanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.zoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.richTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.contextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.zoomToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.colorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.fermerLeProgrammeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LabelStat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBarstat = New System.Windows.Forms.ToolStripProgressBar()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.colorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.backgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.menuStrip1.SuspendLayout()
        Me.contextMenuStrip1.SuspendLayout()
        Me.statusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuStrip1
        '
        Me.menuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.robloxCToolStripMenuItem, Me.fichierToolStripMenuItem, Me.convertToolStripMenuItem, Me.zoomToolStripMenuItem})
        Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip1.Name = "menuStrip1"
        Me.menuStrip1.Size = New System.Drawing.Size(584, 34)
        Me.menuStrip1.TabIndex = 0
        Me.menuStrip1.Text = "menuStrip1"
        '
        'robloxCToolStripMenuItem
        '
        Me.robloxCToolStripMenuItem.Font = New System.Drawing.Font("Simplified Arabic Fixed", 15.75!, System.Drawing.FontStyle.Bold)
        Me.robloxCToolStripMenuItem.Name = "robloxCToolStripMenuItem"
        Me.robloxCToolStripMenuItem.Size = New System.Drawing.Size(150, 30)
        Me.robloxCToolStripMenuItem.Text = "RobloxC++"
        '
        'fichierToolStripMenuItem
        '
        Me.fichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ouvrirUnProjectToolStripMenuItem, Me.toolStripSeparator1, Me.enregistrerSousLeProjectToolStripMenuItem, Me.toolStripSeparator5, Me.examplesToolStripMenuItem, Me.toolStripSeparator3, Me.howToUseToolStripMenuItem, Me.toolStripSeparator2, Me.àProposToolStripMenuItem, Me.toolStripSeparator8, Me.rechercherDesMiseÀJoursToolStripMenuItem, Me.whatsNewsToolStripMenuItem})
        Me.fichierToolStripMenuItem.Name = "fichierToolStripMenuItem"
        Me.fichierToolStripMenuItem.Size = New System.Drawing.Size(54, 30)
        Me.fichierToolStripMenuItem.Text = "Fichier"
        '
        'ouvrirUnProjectToolStripMenuItem
        '
        Me.ouvrirUnProjectToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ouvrirUnProjectToolStripMenuItem.Name = "ouvrirUnProjectToolStripMenuItem"
        Me.ouvrirUnProjectToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ouvrirUnProjectToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ouvrirUnProjectToolStripMenuItem.Text = "Ouvrir un project"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(227, 6)
        '
        'enregistrerSousLeProjectToolStripMenuItem
        '
        Me.enregistrerSousLeProjectToolStripMenuItem.Name = "enregistrerSousLeProjectToolStripMenuItem"
        Me.enregistrerSousLeProjectToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.enregistrerSousLeProjectToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.enregistrerSousLeProjectToolStripMenuItem.Text = "Enregistrer le project"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(227, 6)
        '
        'examplesToolStripMenuItem
        '
        Me.examplesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.killScriptToolStripMenuItem})
        Me.examplesToolStripMenuItem.Name = "examplesToolStripMenuItem"
        Me.examplesToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.examplesToolStripMenuItem.Text = "Examples"
        '
        'killScriptToolStripMenuItem
        '
        Me.killScriptToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pasConvertiToolStripMenuItem, Me.toolStripSeparator7, Me.convertiToolStripMenuItem})
        Me.killScriptToolStripMenuItem.Name = "killScriptToolStripMenuItem"
        Me.killScriptToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.killScriptToolStripMenuItem.Text = "Kill Script"
        '
        'pasConvertiToolStripMenuItem
        '
        Me.pasConvertiToolStripMenuItem.Name = "pasConvertiToolStripMenuItem"
        Me.pasConvertiToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.pasConvertiToolStripMenuItem.Text = "Pas Converti"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(137, 6)
        '
        'convertiToolStripMenuItem
        '
        Me.convertiToolStripMenuItem.Name = "convertiToolStripMenuItem"
        Me.convertiToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.convertiToolStripMenuItem.Text = "Converti"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(227, 6)
        '
        'howToUseToolStripMenuItem
        '
        Me.howToUseToolStripMenuItem.Name = "howToUseToolStripMenuItem"
        Me.howToUseToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.howToUseToolStripMenuItem.Text = "Comment utiliser le Logiciel ?"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(227, 6)
        '
        'àProposToolStripMenuItem
        '
        Me.àProposToolStripMenuItem.Name = "àProposToolStripMenuItem"
        Me.àProposToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.àProposToolStripMenuItem.Text = "à propos"
        '
        'toolStripSeparator8
        '
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        Me.toolStripSeparator8.Size = New System.Drawing.Size(227, 6)
        '
        'rechercherDesMiseÀJoursToolStripMenuItem
        '
        Me.rechercherDesMiseÀJoursToolStripMenuItem.Name = "rechercherDesMiseÀJoursToolStripMenuItem"
        Me.rechercherDesMiseÀJoursToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.rechercherDesMiseÀJoursToolStripMenuItem.Text = "Rechercher des mise à jours"
        '
        'whatsNewsToolStripMenuItem
        '
        Me.whatsNewsToolStripMenuItem.Name = "whatsNewsToolStripMenuItem"
        Me.whatsNewsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.whatsNewsToolStripMenuItem.Text = "What's News ?"
        '
        'convertToolStripMenuItem
        '
        Me.convertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cToLuanToolStripMenuItem})
        Me.convertToolStripMenuItem.Name = "convertToolStripMenuItem"
        Me.convertToolStripMenuItem.Size = New System.Drawing.Size(78, 30)
        Me.convertToolStripMenuItem.Text = "Convertion"
        '
        'cToLuanToolStripMenuItem
        '
        Me.cToLuanToolStripMenuItem.Name = "cToLuanToolStripMenuItem"
        Me.cToLuanToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.cToLuanToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.cToLuanToolStripMenuItem.Text = "C++ To Luan"
        '
        'zoomToolStripMenuItem
        '
        Me.zoomToolStripMenuItem.Name = "zoomToolStripMenuItem"
        Me.zoomToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.zoomToolStripMenuItem.Size = New System.Drawing.Size(51, 30)
        Me.zoomToolStripMenuItem.Text = "Zoom"
        Me.zoomToolStripMenuItem.ToolTipText = "Ctrl + T"
        '
        'richTextBox1
        '
        Me.richTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.richTextBox1.ContextMenuStrip = Me.contextMenuStrip1
        Me.richTextBox1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.richTextBox1.Location = New System.Drawing.Point(12, 37)
        Me.richTextBox1.Name = "richTextBox1"
        Me.richTextBox1.Size = New System.Drawing.Size(560, 441)
        Me.richTextBox1.TabIndex = 1
        Me.richTextBox1.Text = "Ce programme utilise l'Arduino C++ Language" & Global.Microsoft.VisualBasic.ChrW(10) & "Ecrivez le code ici ....." & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'contextMenuStrip1
        '
        Me.contextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.contextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.zoomToolStripMenuItem1, Me.toolStripSeparator4, Me.colorToolStripMenuItem, Me.toolStripSeparator6, Me.fermerLeProgrammeToolStripMenuItem})
        Me.contextMenuStrip1.Name = "contextMenuStrip1"
        Me.contextMenuStrip1.Size = New System.Drawing.Size(190, 82)
        '
        'zoomToolStripMenuItem1
        '
        Me.zoomToolStripMenuItem1.Name = "zoomToolStripMenuItem1"
        Me.zoomToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.zoomToolStripMenuItem1.Text = "Zoom"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(186, 6)
        '
        'colorToolStripMenuItem
        '
        Me.colorToolStripMenuItem.Name = "colorToolStripMenuItem"
        Me.colorToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.colorToolStripMenuItem.Text = "Couleur"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(186, 6)
        '
        'fermerLeProgrammeToolStripMenuItem
        '
        Me.fermerLeProgrammeToolStripMenuItem.Name = "fermerLeProgrammeToolStripMenuItem"
        Me.fermerLeProgrammeToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.fermerLeProgrammeToolStripMenuItem.Text = "Fermer le Programme"
        '
        'statusStrip1
        '
        Me.statusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelStat, Me.ProgressBarstat})
        Me.statusStrip1.Location = New System.Drawing.Point(0, 481)
        Me.statusStrip1.Name = "statusStrip1"
        Me.statusStrip1.Size = New System.Drawing.Size(584, 22)
        Me.statusStrip1.TabIndex = 2
        Me.statusStrip1.Text = "statusStrip1"
        '
        'LabelStat
        '
        Me.LabelStat.Name = "LabelStat"
        Me.LabelStat.Size = New System.Drawing.Size(55, 17)
        Me.LabelStat.Text = "LabelStat"
        Me.LabelStat.Visible = False
        '
        'ProgressBarstat
        '
        Me.ProgressBarstat.BackColor = System.Drawing.Color.White
        Me.ProgressBarstat.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressBarstat.Name = "ProgressBarstat"
        Me.ProgressBarstat.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBarstat.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBarstat.Visible = False
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "*.rbxcpp|*.rbxcpp"
        '
        'saveFileDialog1
        '
        Me.saveFileDialog1.Filter = "*.rbxcpp|*.rbxcpp"
        '
        'colorDialog1
        '
        Me.colorDialog1.FullOpen = True
        '
        'WindowsForm1
        '
        Me.ClientSize = New System.Drawing.Size(584, 503)
        Me.Controls.Add(Me.statusStrip1)
        Me.Controls.Add(Me.richTextBox1)
        Me.Controls.Add(Me.menuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.menuStrip1
        Me.Name = "WindowsForm1"
        Me.Text = "RobloxC++"
        Me.menuStrip1.ResumeLayout(False)
        Me.menuStrip1.PerformLayout()
        Me.contextMenuStrip1.ResumeLayout(False)
        Me.statusStrip1.ResumeLayout(False)
        Me.statusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents menuStrip1 As System.Windows.Forms.MenuStrip
    Public WithEvents fichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ouvrirUnProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents convertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cToLuanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents richTextBox1 As System.Windows.Forms.RichTextBox
    Public WithEvents statusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents LabelStat As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ProgressBarstat As System.Windows.Forms.ToolStripProgressBar
    Public WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents enregistrerSousLeProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Public WithEvents contextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Public WithEvents zoomToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents colorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents colorDialog1 As System.Windows.Forms.ColorDialog
    Public WithEvents àProposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents zoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents howToUseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents fermerLeProgrammeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents examplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents killScriptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents pasConvertiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents convertiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents rechercherDesMiseÀJoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents backgroundWorker1 As System.ComponentModel.BackgroundWorker
    Public WithEvents robloxCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents whatsNewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents components As System.ComponentModel.IContainer


End Class
