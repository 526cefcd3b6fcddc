Partial Class WindowsForm2_f
    Inherits System.Windows.Forms.Form

    Public WithEvents label2 As System.Windows.Forms.Label
    Public WithEvents button1 As System.Windows.Forms.Button
    Public WithEvents button2 As System.Windows.Forms.Button
    Public WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents label3 As System.Windows.Forms.Label
    Public WithEvents label4 As System.Windows.Forms.Label
    Public WithEvents label1 As System.Windows.Forms.Label

    Public WithEvents components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WindowsForm2_f))
        Me.label2 = New System.Windows.Forms.Label
        Me.button1 = New System.Windows.Forms.Button
        Me.button2 = New System.Windows.Forms.Button
        Me.progressBar1 = New System.Windows.Forms.ProgressBar
        Me.label3 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.label2.Location = New System.Drawing.Point(12, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(414, 48)
        Me.label2.TabIndex = 1
        Me.label2.Text = "What's News "
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(270, 287)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(75, 23)
        Me.button1.TabIndex = 2
        Me.button1.Text = "Refresh"
        Me.button1.UseVisualStyleBackColor = True
        '
        'button2
        '
        Me.button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.button2.Location = New System.Drawing.Point(351, 287)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(75, 23)
        Me.button2.TabIndex = 3
        Me.button2.Text = "Exit"
        Me.button2.UseVisualStyleBackColor = True
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(12, 287)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(82, 23)
        Me.progressBar1.TabIndex = 4
        Me.progressBar1.Visible = False
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(100, 287)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(164, 23)
        Me.label3.TabIndex = 5
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(141, 48)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(176, 19)
        Me.label4.TabIndex = 6
        Me.label4.Text = "RobloxC++ | Version 1.1.1.0"
        '
        'label1
        '
        Me.label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.label1.Location = New System.Drawing.Point(12, 67)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(420, 205)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Press Refresh"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WindowsForm2
        '
        Me.AcceptButton = Me.button1
        Me.CancelButton = Me.button2
        Me.ClientSize = New System.Drawing.Size(444, 322)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.progressBar1)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WindowsForm2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "RobloxC++"
        Me.ResumeLayout(False)

    End Sub
End Class
