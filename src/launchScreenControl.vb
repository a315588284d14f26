Public Class launchScreenControl
    'Shows the program's name over the main window for a moment, then removes itself.
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disposing takes the control off its parent and stops the timer with it.
        Me.Dispose()
    End Sub
End Class
