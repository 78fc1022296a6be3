Option Strict Off
Option Explicit On
''' <summary>
''' Blocks and frees keyboard and mouse through user32's BlockInput. Bloquear keeps the block for
''' a limited time only, so a capture that never returns cannot leave the PC locked.
''' </summary>
Module bloq_teclado_rat

    Private Declare Function BlockInputApi Lib "user32" Alias "BlockInput" (ByVal fBlockIt As Boolean) As Boolean

    Private WithEvents reloj As New System.Windows.Forms.Timer
    Private limite As Date

    ''' <summary>
    ''' True blocks keyboard and mouse, False frees them (and ends a Bloquear time limit).
    ''' </summary>
    Public Function BlockInput(ByVal bloquear As Boolean) As Boolean
        If Not bloquear Then reloj.Stop()
        BlockInput = BlockInputApi(bloquear)
    End Function

    ''' <summary>
    ''' Blocks keyboard and mouse for at most segundos seconds; every intervalo milliseconds the
    ''' time is checked, and when it is over the block is freed. BlockInput(False) frees it before.
    ''' </summary>
    Public Sub Bloquear(ByVal segundos As Integer, ByVal intervalo As Integer)
        BlockInput(True)
        limite = Now.AddSeconds(segundos)
        reloj.Interval = intervalo
        reloj.Start()
    End Sub

    Private Sub reloj_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles reloj.Tick
        If Now >= limite Then BlockInput(False)
    End Sub

End Module
