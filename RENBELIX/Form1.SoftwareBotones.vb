' Starts and stops a set of externally configured programs from the form, one pair of buttons per
' slot, numbered 6 to 16, and shows free space on drive C. Each slot n uses its own controls: npn
' holds the process name, rutn the command line, cn and cin are shown while the program is up, and
' ventn, avison and tsoftn are reset when it is closed. A soft button launches only when no
' process with that name exists, and logs through anotar_fichaje before launching. A c button
' kills every matching process and undoes the slot's visible state. check_max_drive maps drive C's
' total and free space, in gigabytes, onto PB1 and Label23.
Imports System.Windows.Forms
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.Common
Imports Microsoft.Win32
Imports System.Net.Mail
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Launches slot 6's program unless a process named in np6 is already running. The order is
    ''' log, then comprobar_soft_simpel(6), then Shell, so a log entry is written even if the launch
    ''' itself fails afterwards.
    ''' </summary>
    Private Sub soft6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft6.Click
        'lanzar programas de arranque
        Dim also As Boolean = False
        Try
            ' The loop only flags that at least one match exists. If the lookup throws, the outer
            ' Catch swallows it, also stays False and the launch goes ahead anyway.
            For Each proc As Process In Process.GetProcessesByName(np6.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        ' Zero matches means nothing is running under that name, so a second copy is never started
        ' from this button.
        If also = False Then
            accion.Text = "Inicio programa " & np6.Text
            ' The logged text is the same string just put in accion, built from the current np6
            ' name.
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(6)
            ' Shell does not wait for the program to exit. A bad path in rut6 raises an error here
            ' that no Try in this handler catches, so c6 and ci6 stay hidden.
            Shell(rut6.Text, AppWinStyle.MaximizedFocus)
            ' Showing c6 enables the manual close for this slot; c6_Click hides it again.
            c6.Visible = True
            ci6.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same launch sequence as slot 6, keyed on np7 and rut7 and passing 7 to
    ''' comprobar_soft_simpel.
    ''' </summary>
    Private Sub soft7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft7.Click
        'lanzar programas de arranque
        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np7.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        ' Only launches when the np7 lookup found no process.
        If also = False Then
            accion.Text = "Inicio programa " & np7.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(7)
            Shell(rut7.Text, AppWinStyle.MaximizedFocus)
            c7.Visible = True
            ci7.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 8 launch: checks np8, logs, calls comprobar_soft_simpel(8), runs rut8, then shows c8
    ''' and ci8.
    ''' </summary>
    Private Sub soft8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft8.Click
        'lanzar programas de arranque
        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np8.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        ' A lookup failure leaves also False, so the launch still proceeds.
        If also = False Then
            accion.Text = "Inicio programa " & np8.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(8)
            Shell(rut8.Text, AppWinStyle.MaximizedFocus)
            c8.Visible = True
            ci8.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 9 launch, keyed on np9 and rut9 with index 9.
    ''' </summary>
    Private Sub soft9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft9.Click
        'lanzar programas de arranque
        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np9.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np9.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(9)
            Shell(rut9.Text, AppWinStyle.MaximizedFocus)
            c9.Visible = True
            ci9.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 10 launch, keyed on np10 and rut10 with index 10.
    ''' </summary>
    Private Sub soft10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft10.Click
        'lanzar programas de arranque

        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np10.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np10.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            ' The index passed here must match the slot's controls, because the other handlers
            ' pass their own number.
            comprobar_soft_simpel(10)
            Shell(rut10.Text, AppWinStyle.MaximizedFocus)
            c10.Visible = True
            ci10.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 11 launch, keyed on np11 and rut11 with index 11.
    ''' </summary>
    Private Sub soft11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft11.Click
        'lanzar programas de arranque
        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np11.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np11.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(11)
            Shell(rut11.Text, AppWinStyle.MaximizedFocus)
            c11.Visible = True
            ci11.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 12 launch, keyed on np12 and rut12 with index 12.
    ''' </summary>
    Private Sub soft12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft12.Click
        'lanzar programas de arranque

        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np12.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np12.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(12)
            Shell(rut12.Text, AppWinStyle.MaximizedFocus)
            c12.Visible = True
            ci12.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 13 launch, keyed on np13 and rut13 with index 13.
    ''' </summary>
    Private Sub soft13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft13.Click
        'lanzar programas de arranque

        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np13.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np13.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(13)
            Shell(rut13.Text, AppWinStyle.MaximizedFocus)
            c13.Visible = True
            ci13.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 14 launch, keyed on np14 and rut14 with index 14.
    ''' </summary>
    Private Sub soft14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft14.Click
        'lanzar programas de arranque
        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np14.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np14.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(14)
            Shell(rut14.Text, AppWinStyle.MaximizedFocus)
            c14.Visible = True
            ci14.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 15 launch, keyed on np15 and rut15 with index 15, using the same check-log-launch
    ''' order.
    ''' </summary>
    Private Sub soft15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft15.Click
        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np15.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np15.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(15)
            ' The window opens maximized and focused, and the handler returns right away.
            Shell(rut15.Text, AppWinStyle.MaximizedFocus)
            c15.Visible = True
            ci15.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Slot 16 launch, keyed on np16 and rut16 with index 16.
    ''' </summary>
    Private Sub soft16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft16.Click
        'lanzar programas de arranque

        Dim also As Boolean = False
        Try
            For Each proc As Process In Process.GetProcessesByName(np16.Text)
                Try
                    also = True
                Catch
                End Try
            Next
        Catch
        End Try
        If also = False Then
            accion.Text = "Inicio programa " & np16.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            comprobar_soft_simpel(16)
            Shell(rut16.Text, AppWinStyle.MaximizedFocus)
            c16.Visible = True
            ci16.Visible = True
        End If
    End Sub
#Region "CERRAR PROGRAMAS MANUALMENTE"

    ''' <summary>
    ''' Stops every running process whose name matches np16. One entry is logged per process
    ''' killed, so two instances give two entries.
    ''' </summary>
    Private Sub c16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c16.Click
        ' If no process matches, the loop body never runs, so nothing is logged and c16, ci16 and
        ' vent16 keep their current visibility.
        Try
            For Each proc As Process In Process.GetProcessesByName(np16.Text)
                ' A copy that cannot be killed is reported and passed over; the others still stop.
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np16.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                ' These resets repeat for each killed instance, so the form ends in the same state
                ' whether one copy or several were stopped.
                vent16.Visible = False
                c16.Visible = False
                tsoft16 = 0
                ci16.Visible = False
                aviso16.TopMost = False
                aviso16.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 6. The slot's controls are reset only after a successful Kill, so if
    ''' every Kill fails, c6 stays visible for another try.
    ''' </summary>
    Private Sub c6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c6.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np6.Text)
                Try
                    ' Kill ends the process at once, without asking it to close its windows first.
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    ' Skipping the reset keeps the slot looking active while a copy may still be
                    ' running.
                    Continue For
                End Try
                accion.Text = "Fin programa " & np6.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent6.Visible = False
                c6.Visible = False
                ' tsoft6 goes back to 0 together with the hidden controls, so it is cleared only
                ' when a process was actually stopped.
                tsoft6 = 0
                ci6.Visible = False
                ' TopMost is cleared before Hide so aviso6 does not come back above other windows
                ' when it is shown again.
                aviso6.TopMost = False
                aviso6.Hide()
            Next
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Manual close for slot 7. It kills every process named in np7 and logs and resets the slot
    ''' once per successful kill.
    ''' </summary>
    Private Sub c7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c7.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np7.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np7.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent7.Visible = False
                c7.Visible = False
                tsoft7 = 0
                ci7.Visible = False
                aviso7.TopMost = False
                aviso7.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 8, with the same per-instance kill, log and reset as slot 6.
    ''' </summary>
    Private Sub c8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c8.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np8.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np8.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent8.Visible = False
                c8.Visible = False
                tsoft8 = 0
                ci8.Visible = False
                aviso8.TopMost = False
                aviso8.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 9, using np9, vent9, tsoft9 and aviso9.
    ''' </summary>
    Private Sub c9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c9.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np9.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np9.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent9.Visible = False
                c9.Visible = False
                tsoft9 = 0
                ci9.Visible = False
                aviso9.TopMost = False
                aviso9.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 10, using np10, vent10, tsoft10 and aviso10.
    ''' </summary>
    Private Sub c10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c10.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np10.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np10.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent10.Visible = False
                c10.Visible = False
                tsoft10 = 0
                ci10.Visible = False
                aviso10.TopMost = False
                aviso10.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 11, using np11 and the slot 11 controls.
    ''' </summary>
    Private Sub c11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c11.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np11.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np11.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent11.Visible = False
                c11.Visible = False
                tsoft11 = 0
                ci11.Visible = False
                aviso11.TopMost = False
                aviso11.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 12, using np12 and the slot 12 controls.
    ''' </summary>
    Private Sub c12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c12.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np12.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np12.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent12.Visible = False
                c12.Visible = False
                tsoft12 = 0
                ci12.Visible = False
                aviso12.TopMost = False
                aviso12.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 13, using np13 and the slot 13 controls.
    ''' </summary>
    Private Sub c13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c13.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np13.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np13.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent13.Visible = False
                c13.Visible = False
                tsoft13 = 0
                ci13.Visible = False
                aviso13.TopMost = False
                aviso13.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 14, using np14 and the slot 14 controls.
    ''' </summary>
    Private Sub c14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c14.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np14.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np14.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent14.Visible = False
                c14.Visible = False
                tsoft14 = 0
                ci14.Visible = False
                aviso14.TopMost = False
                aviso14.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Manual close for slot 15, using np15 and the slot 15 controls.
    ''' </summary>
    Private Sub c15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c15.Click
        Try
            For Each proc As Process In Process.GetProcessesByName(np15.Text)
                Try
                    proc.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np15.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent15.Visible = False
                c15.Visible = False
                tsoft15 = 0
                ci15.Visible = False
                aviso15.TopMost = False
                aviso15.Hide()
            Next
        Catch
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Finds drive C among all drives and loads its size into PB1 and Label23. If drive C is absent
    ''' or not ready, nothing changes.
    ''' </summary>
    Sub check_max_drive()
        Dim allDrives() As DriveInfo = DriveInfo.GetDrives
        For Each d As DriveInfo In allDrives
            ' Both letter cases are tested so the match does not depend on how the name is
            ' reported.
            If d.Name = "c:\" Or d.Name = "C:\" Then
                ' Reading the sizes of a drive that is not ready raises an error, so such a drive
                ' is skipped.
                If d.IsReady = True Then
                    ' Dividing by 1024 three times turns bytes into gigabytes as a Double, which
                    ' is then rounded to fit the integer property. For example, 256,000,000,000
                    ' bytes gives about 238.42, so Maximum becomes 238.
                    PB1.Maximum = d.TotalSize / 1024 / 1024 / 1024
                    PB1.Minimum = 0
                    ' Value is set after Maximum so it fits the new range, and free space never
                    ' exceeds total. For example, 50,000,000,000 free bytes gives about 46.57, so
                    ' Value becomes 47.
                    PB1.Value = d.TotalFreeSpace / 1024 / 1024 / 1024
                    ' Int truncates instead of rounding, so the label can show one less than the
                    ' bar. The same 46.57 displays as "46 Gb".
                    Label23.Text = Int(d.TotalFreeSpace / 1024 / 1024 / 1024) & " Gb"
                End If
            End If
        Next
    End Sub

    Private Sub Timer23_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
