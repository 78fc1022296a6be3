Public Class inicio

    ''' <summary>
    ''' Form1 enables Timer1 before ShowDialog; the start screen closes itself after Interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub
End Class
