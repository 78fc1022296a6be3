Partial Public Class Form1

    Private contador_cpu As PerformanceCounter

    ''' <summary>
    ''' CPU use of the whole machine as a whole percentage from 0 to 100, the range of PB2.
    ''' </summary>
    Private Function USO_CPU() As Integer
        If contador_cpu Is Nothing Then
            contador_cpu = New PerformanceCounter("Processor", "% Processor Time", "_Total")
            ' The first reading is always 0 and one taken right after it is not a rate yet.
            contador_cpu.NextValue()
            Threading.Thread.Sleep(500)
        End If
        Return Math.Max(0, Math.Min(100, CInt(contador_cpu.NextValue())))
    End Function

End Class
