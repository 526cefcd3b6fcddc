<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Answers the modal windows that a handler shows, as a user would: a timer on the UI thread takes
''' each in turn, notes its caption and presses the button with the next given text. A window
''' without that button, or beyond the answers given, is closed unanswered, so that a wrong turn
''' fails the test and does not hang it.
''' </summary>
Public Module UserAnswers
    Public ReadOnly Captions As New List(Of String)
    Private ReadOnly Pending As New Queue(Of String)
    Private WithEvents Clock As New Timer With {.Interval = 200}

    Public Sub Answer(ParamArray buttons As String())
        ' Takes the quit message that an earlier Application.Exit left, which would end a dialog.
        Application.DoEvents()
        Captions.Clear()
        Pending.Clear()
        For Each button In buttons
            Pending.Enqueue(button)
        Next
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Return
        Captions.Add(dialog.Text)
        Dim wanted = If(Pending.Count > 0, Pending.Dequeue(), Nothing)
        Dim button = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = wanted)
        ' Pressed from the message loop, as a click comes, and not inside this tick: a dialog that the
        ' press opens gets ticks of its own.
        If button Is Nothing Then dialog.BeginInvoke(New MethodInvoker(AddressOf dialog.Close)) Else dialog.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
    End Sub
End Module
