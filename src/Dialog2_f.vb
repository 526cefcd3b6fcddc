''' <summary>
''' Fixed help window with French usage steps; its OK button closes it with DialogResult.OK.
''' </summary>
Public Class Dialog2_f
    Inherits System.Windows.Forms.Form

    Public WithEvents label1 As System.Windows.Forms.Label
    Public WithEvents OK_Button As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.label1 = New System.Windows.Forms.Label
        Me.OK_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(12, 9)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(420, 180)
        Me.label1.Text = "Comment utiliser RobloxC++ :" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "1. Ecrivez votre code en Arduino C++ dans l'éditeur." & Global.Microsoft.VisualBasic.ChrW(10) & _
            "2. Convertion > C++ To Luan (Ctrl+T) le convertit en Lua pour Roblox." & Global.Microsoft.VisualBasic.ChrW(10) & _
            "3. Fichier > Ouvrir un project (Ctrl+O) ouvre un project .rbxcpp, Fichier > Enregistrer le project (Ctrl+S) l'enregistre en .rbxcpp." & Global.Microsoft.VisualBasic.ChrW(10) & _
            "4. Fichier > Examples charge un exemple, pas converti ou converti." & Global.Microsoft.VisualBasic.ChrW(10) & _
            "5. Zoom (Ctrl+X) agrandit ou réduit le texte." & Global.Microsoft.VisualBasic.ChrW(10) & _
            "6. Clic droit dans l'éditeur : Zoom, Couleur du texte sélectionné, Fermer le Programme."
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(357, 195)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Dialog2
        '
        Me.AcceptButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(444, 230)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Comment utiliser le Logiciel ?"
        Me.ResumeLayout(False)

    End Sub
End Class
