' Enforces time limits on programs a user starts from this form and on the user's whole session. A
' soft click launches its program with Shell only when no process with the slot's name (npN) is
' running, logs the start with anotar_fichaje and shows the slot's close button C and countdown
' ci. That slot's timer then adds one to tsoftN per tick while a copy runs, shows a warning form
' when 50 ticks are left and kills the program once tsoftN reaches tpN times 60. Timer7 counts the
' session the same way against seg_ses and, one tick before the end, logs out, hides the menus and
' calls all sixteen cerra_p routines. Each slot's tsoftN is shared by its timer, its C click
' handler and its cerra_p routine, and each of them resets it to 0 so that the next launch gets
' the full time again.
Imports MySql.Data.MySqlClient
Imports System.Management
Imports Ionic.Zip
Imports System.Data.OleDb
Imports System.DateTime
Imports System.Security.Cryptography
Imports System.Math
Imports System.Windows.Forms
Imports System.ServiceProcess


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This kills every running process whose name matches np1 and hides that slot's panel and
    ''' warning. The reset sits inside the loop, so it happens only if at least one process was
    ''' found. A copy that cannot be killed (already gone, or refused) is passed over.
    ''' </summary>
    Private Sub cerra_p1()
        Try
            ' GetProcessesByName matches on the process name without its extension, so every
            ' process with that name is caught, whoever started it.
            For Each pr As Process In Process.GetProcessesByName(np1.Text)
                Try
                    ' Kill only asks the process to end and returns without waiting for it to
                    ' exit. The reset lines below sit outside this inner Try, so they still run
                    ' for a copy whose Kill failed.
                    pr.Kill()
                Catch
                End Try
                ' These lines run once for each matched copy. Because they only set fixed values,
                ' running them twice has the same effect as running them once.
                vent1.Visible = False
                C1.Visible = False
                ' Clearing the counter lets the slot's timer start again from the full limit the
                ' next time the program is launched.
                tsoft1 = 0
                ci1.Visible = False
                ' TopMost is cleared before hiding because the timers set it to True only when
                ' they show the 50-left warning.
                aviso.TopMost = False
                aviso.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works like cerra_p1 for slot 2. Timer8_Tick and C2_Click use the same np2, vent2, C2,
    ''' tsoft2, ci2 and aviso2 members.
    ''' </summary>
    Private Sub cerra_p2()
        Try
            For Each pr As Process In Process.GetProcessesByName(np2.Text)
                Try
                    pr.Kill()
                Catch
                End Try

                vent2.Visible = False
                C2.Visible = False
                tsoft2 = 0
                ci2.Visible = False
                aviso2.TopMost = False
                aviso2.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works like cerra_p1 for slot 3, the slot that Timer9_Tick and C3_Click handle.
    ''' </summary>
    Private Sub cerra_p3()
        Try
            For Each pr As Process In Process.GetProcessesByName(np3.Text)
                Try
                    pr.Kill()
                Catch
                End Try

                vent3.Visible = False
                C3.Visible = False
                tsoft3 = 0
                ci3.Visible = False
                aviso3.TopMost = False
                aviso3.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works like cerra_p1 for slot 4, the slot that Timer10_Tick counts.
    ''' </summary>
    Private Sub cerra_p4()
        Try
            For Each pr As Process In Process.GetProcessesByName(np4.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent4.Visible = False
                C4.Visible = False
                tsoft4 = 0
                ci4.Visible = False
                aviso4.TopMost = False
                aviso4.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works like cerra_p1 for slot 5, the slot that Timer11_Tick counts.
    ''' </summary>
    Private Sub cerra_p5()
        Try
            For Each pr As Process In Process.GetProcessesByName(np5.Text)
                Try
                    pr.Kill()
                Catch
                End Try

                vent5.Visible = False
                C5.Visible = False
                tsoft5 = 0
                ci5.Visible = False
                aviso5.TopMost = False
                aviso5.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works like cerra_p1 for slot 6. VB names are case-insensitive, so c6 refers to the same
    ''' control that C6 would.
    ''' </summary>
    Private Sub cerra_p6()
        Try
            For Each pr As Process In Process.GetProcessesByName(np6.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent6.Visible = False
                c6.Visible = False
                tsoft6 = 0
                ci6.Visible = False
                aviso6.TopMost = False
                aviso6.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works like cerra_p1 for slot 7.
    ''' </summary>
    Private Sub cerra_p7()
        Try
            For Each pr As Process In Process.GetProcessesByName(np7.Text)
                Try
                    pr.Kill()
                Catch
                End Try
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
    ''' Works like cerra_p1 for slot 8.
    ''' </summary>
    Private Sub cerra_p8()
        Try
            For Each pr As Process In Process.GetProcessesByName(np8.Text)
                Try
                    pr.Kill()
                Catch
                End Try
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
    ''' Works like cerra_p1 for slot 9.
    ''' </summary>
    Private Sub cerra_p9()
        Try
            For Each pr As Process In Process.GetProcessesByName(np9.Text)
                Try
                    pr.Kill()
                Catch
                End Try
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
    ''' Works like cerra_p1 for slot 10.
    ''' </summary>
    Private Sub cerra_p10()
        Try
            For Each pr As Process In Process.GetProcessesByName(np10.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent10.Visible = False
                C10.Visible = False
                tsoft10 = 0
                ci10.Visible = False
                aviso10.TopMost = False
                aviso10.Hide()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like cerra_p1 for slot 11.
    ''' </summary>
    Private Sub cerra_p11()
        Try
            For Each pr As Process In Process.GetProcessesByName(np11.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent11.Visible = False
                C11.Visible = False
                tsoft11 = 0
                ci11.Visible = False
                aviso11.TopMost = False
                aviso11.Hide()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like cerra_p1 for slot 12.
    ''' </summary>
    Private Sub cerra_p12()
        Try
            For Each pr As Process In Process.GetProcessesByName(np12.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent12.Visible = False
                C12.Visible = False
                tsoft12 = 0
                ci12.Visible = False
                aviso12.TopMost = False
                aviso12.Hide()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like cerra_p1 for slot 13.
    ''' </summary>
    Private Sub cerra_p13()
        Try
            For Each pr As Process In Process.GetProcessesByName(np13.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent13.Visible = False
                C13.Visible = False
                tsoft13 = 0
                ci13.Visible = False
                aviso13.TopMost = False
                aviso13.Hide()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like cerra_p1 for slot 14.
    ''' </summary>
    Private Sub cerra_p14()
        Try
            For Each pr As Process In Process.GetProcessesByName(np14.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent14.Visible = False
                C14.Visible = False
                tsoft14 = 0
                ci14.Visible = False
                aviso14.TopMost = False
                aviso14.Hide()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like cerra_p1 for slot 15.
    ''' </summary>
    Private Sub cerra_p15()
        Try
            For Each pr As Process In Process.GetProcessesByName(np15.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent15.Visible = False
                C15.Visible = False
                tsoft15 = 0
                ci15.Visible = False
                aviso15.TopMost = False
                aviso15.Hide()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like cerra_p1 for slot 16. Timer7_Tick calls it last, when the session ends.
    ''' </summary>
    Private Sub cerra_p16()
        Try
            For Each pr As Process In Process.GetProcessesByName(np16.Text)
                Try
                    pr.Kill()
                Catch
                End Try
                vent16.Visible = False
                C16.Visible = False
                tsoft16 = 0
                ci16.Visible = False
                aviso16.TopMost = False
                aviso16.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Counts down the logged-in session by one per tick. seg_ses must hold a number, because it is
    ''' converted with Int on every tick and this handler has no Try.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        ses_Sesion = ses_Sesion + 1
        ' Remaining equals seg_ses minus the ticks counted so far. For example, with seg_ses
        ' "600", the 550th tick gives 50 and the 599th tick gives 1.
        seg_rest_Se.Text = Int(seg_ses.Text) - ses_Sesion
        ' Because this is an exact match, the warning form is shown and the beep sounds only once,
        ' on the tick that leaves exactly 50.
        If Int(seg_rest_Se.Text) = 50 Then
            aviso_ses.TopMost = True
            aviso_ses.Show()
            aviso_ses.ses.Text = textcompro2.Text
            aviso_ses.seg.Text = seg_rest_Se.Text
            Beep()
        End If

        ' On each later tick the labels of the already visible warning are updated with the user
        ' name and the ticks left.
        If Int(seg_rest_Se.Text) < 50 Then
            aviso_ses.ses.Text = textcompro2.Text
            aviso_ses.seg.Text = seg_rest_Se.Text

        End If
        ' Lets the warning repaint before the end-of-session check below, which can do a lot of
        ' work.
        Application.DoEvents()
        ' The session ends when 1 tick is left, not 0. With seg_ses "600" that is the 599th tick.
        If Int(seg_rest_Se.Text) = 1 Then
            accion.Text = "Fin sesion exceso tiempo"
            ' The log entry must be written before textcompro is overwritten with "----", because
            ' CInt cannot convert that placeholder.
            anotar_fichaje(CInt(textcompro.Text), accion.Text)
            textcompro.Text = "----"
            textcompro2.Text = "Desconocido"
            est_Sis.Text = "Sitema Bloqueado: Logeado: Exceso de tiempo"
            ' Disabling the timer keeps this block from running again on the next tick. Button1 is
            ' shown in place of Button2, and the admin menus are hidden.
            Timer7.Enabled = False
            Button2.Visible = False
            Button1.Visible = True
            Label19.Visible = False
            GroupBox7.Visible = False
            GroupBox8.Visible = False
            seg_rest_Se.Visible = False
            GroupBox6.Visible = False
            ConfiguracionToolStripMenuItem.Visible = False
            HorariosToolStripMenuItem.Visible = False
            BaseDeDatosToolStripMenuItem.Visible = False
            FichajesToolStripMenuItem.Visible = False
            DepartamentosToolStripMenuItem.Visible = False
            UsuariosToolStripMenuItem.Visible = False

            ' Lets the hidden controls repaint before the kills below, which can take a while.
            Application.DoEvents()


            ' All sixteen slots are closed whether or not they are running. A slot with no
            ' matching process is left exactly as it was, because each routine resets its controls
            ' only inside its loop.
            cerra_p1()
            cerra_p2()
            cerra_p3()
            cerra_p4()
            cerra_p5()
            cerra_p6()
            cerra_p7()
            cerra_p8()
            cerra_p9()
            cerra_p10()
            cerra_p11()                                            '`las lineas para cerrar los programas.
            cerra_p12()
            cerra_p13()
            cerra_p14()
            cerra_p15()
            cerra_p16()

            ' The session warning is hidden last, and the remaining count is shown as "0" in place
            ' of the 1 that ended the session.
            aviso_ses.TopMost = False
            aviso_ses.Hide()
            seg_rest_Se.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Starts the program for slot 2 only if no process named np2 is running, so a second click
    ''' while the program is open does nothing.
    ''' </summary>
    Private Sub soft2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft2.Click
        Dim ejecutar As Boolean = False

        Try
            ' The loop only tests whether any match exists; finding even one copy sets ejecutar.
            For Each pr As Process In Process.GetProcessesByName(np2.Text)
                Try
                    ejecutar = True
                Catch
                End Try
            Next
        Catch
        End Try

        If ejecutar = False Then
            accion.Text = "Inicio programa " & np2.Text
            ' The start is logged before Shell runs, so a launch that then fails still leaves a
            ' log entry.
            anotar_fichaje(CInt(textcompro.Text), accion.Text)
            comprobar_soft_simpel(2)
            ' Shell runs the path in rut2 as a new process in a maximized window that gets the
            ' focus.
            Shell(rut2.Text, AppWinStyle.MaximizedFocus)
            ' The close button and the countdown are shown at once. vent2 stays hidden until
            ' Timer8_Tick finds the running process.
            C2.Visible = True
            ci2.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Same as soft2_Click for slot 3, which Timer9_Tick then counts.
    ''' </summary>
    Private Sub soft3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft3.Click
        Dim ejecutar As Boolean = False
        Try
            For Each pr As Process In Process.GetProcessesByName(np3.Text)
                Try
                    ejecutar = True
                Catch
                End Try
            Next
        Catch
        End Try

        If ejecutar = False Then
            accion.Text = "Inicio programa " & np3.Text
            anotar_fichaje(CInt(textcompro.Text), accion.Text)
            comprobar_soft_simpel(3)
            Shell(rut3.Text, AppWinStyle.MaximizedFocus)
            C3.Visible = True
            ci3.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same as soft2_Click for slot 4, which Timer10_Tick then counts.
    ''' </summary>
    Private Sub soft4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft4.Click
        Dim ejecutar As Boolean = False
        Try
            For Each pr As Process In Process.GetProcessesByName(np4.Text)
                Try
                    ejecutar = True
                Catch
                End Try
            Next
        Catch
        End Try
        If ejecutar = False Then
            accion.Text = "Inicio programa " & np4.Text
            anotar_fichaje(CInt(textcompro.Text), accion.Text)
            comprobar_soft_simpel(4)
            Shell(rut4.Text, AppWinStyle.MaximizedFocus)
            C4.Visible = True
            ci4.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same as soft2_Click for slot 5, which Timer11_Tick then counts.
    ''' </summary>
    Private Sub soft5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft5.Click
        Dim ejecutar As Boolean = False
        Try
            For Each pr As Process In Process.GetProcessesByName(np5.Text)
                Try
                    ejecutar = True
                Catch
                End Try
            Next
        Catch
        End Try
        If ejecutar = False Then
            accion.Text = "Inicio programa " & np5.Text
            anotar_fichaje(CInt(textcompro.Text), accion.Text)
            comprobar_soft_simpel(5)
            Shell(rut5.Text, AppWinStyle.MaximizedFocus)
            C5.Visible = True
            ci5.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Lets the user close slot 2 by hand. Unlike cerra_p2, each copy that is killed writes its own
    ''' log entry, so two running copies give two entries.
    ''' </summary>
    Private Sub C2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C2.Click
        Try
            For Each pr As Process In Process.GetProcessesByName(np2.Text)
                Try
                    pr.Kill()
                Catch
                    ' A failed Kill shows the error, and Continue For skips the log entry and the
                    ' reset for that copy. If no copy could be killed, the slot stays visible.
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np2.Text & " manual"
                anotar_fichaje(CInt(textcompro.Text), accion.Text)
                vent2.Visible = False
                C2.Visible = False
                tsoft2 = 0
                ci2.Visible = False
                aviso2.TopMost = False
                aviso2.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same as C2_Click for slot 3.
    ''' </summary>
    Private Sub C3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C3.Click
        Try
            For Each pr As Process In Process.GetProcessesByName(np3.Text)
                Try
                    pr.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np3.Text & " manual"
                anotar_fichaje(CInt(textcompro.Text), accion.Text)
                vent3.Visible = False
                C3.Visible = False
                tsoft3 = 0
                ci3.Visible = False
                aviso3.TopMost = False
                aviso3.Hide()
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Applies the time limit for slot 2. vn records whether any copy was counted on this tick.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        Dim vn As Boolean = False

        Try
            For Each pr As Process In Process.GetProcessesByName(np2.Text)

                ' DoEvents inside the loop keeps the form responsive, but it also lets other
                ' handlers such as C2_Click run between copies.
                Application.DoEvents()
                Try

                    ' The limit is tp2 times 60 ticks. For example, tp2 "2" gives 120, so the 70th
                    ' tick shows 50 left and the tick after the 119th goes to the Else branch.
                    ' Text in tp2 that is not a number throws here and is caught, so that copy is
                    ' neither counted nor killed.
                    If tsoft2 < Int(tp2.Text) * 60 Then

                        ' tsoft2 goes up once a tick, however many copies of the program run.
                        If Not vn Then tsoft2 = tsoft2 + 1
                        vn = True
                        vent2.Visible = True
                        ' Mid keeps only the first 20 characters of the program's caption for the
                        ' panel.
                        vent2.Text = Mid(soft2.Text, 1, 20)
                        ' The remaining ticks are written as text and read back with Int by the
                        ' checks below.
                        ci2.Text = (Int(tp2.Text) * 60) - tsoft2
                        ' An exact match shows the warning only once, on the tick where 50 are
                        ' left.
                        If Int(ci2.Text) = 50 Then
                            aviso2.TopMost = True
                            aviso2.Show()
                            aviso2.prog.Text = soft2.Text
                            aviso2.seg.Text = ci2.Text
                            Beep()
                        End If
                        If Int(ci2.Text) < 50 Then
                            aviso2.prog.Text = soft2.Text
                            aviso2.seg.Text = ci2.Text
                        End If
                        ' Label14 is shared by Timers 8 to 11, so it shows the window title from
                        ' whichever handler wrote to it last.
                        Label14.Text = Trim(pr.MainWindowTitle.ToString)
                    Else
                        ' Every copy is killed at the limit; the counter is reset by the vn check
                        ' below once none is left, so a new start gets the full time again.
                        pr.Kill()
                        vent2.Visible = False
                        C2.Visible = False
                        ci2.Visible = False
                        aviso2.TopMost = False
                        aviso2.Hide()
                        ' The log entry is written once for each copy killed at the limit.
                        accion.Text = "Fin programa " & np2.Text & " exceso de tiempo"
                        anotar_fichaje(CInt(textcompro.Text), accion.Text)
                    End If
                Catch
                End Try
                Application.DoEvents()
            Next

        Catch
        End Try
        ' vn is False when no copy was counted on this tick: none is running, every copy was past
        ' the limit, or a conversion failed. The slot is then cleared and its counter set back to
        ' 0.
        If vn = False Then

            vent2.Visible = False
            C2.Visible = False
            tsoft2 = 0
            ci2.Visible = False
            aviso2.TopMost = False
            aviso2.Hide()

        End If
    End Sub
    ''' <summary>
    ''' Same as Timer8_Tick for slot 3, using np3, tp3 and tsoft3. soft3_Click and C3_Click use the
    ''' same members.
    ''' </summary>
    Private Sub Timer9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer9.Tick
        Dim vn As Boolean = False
        Try
            For Each pr As Process In Process.GetProcessesByName(np3.Text)

                Application.DoEvents()
                Try

                    If tsoft3 < Int(tp3.Text) * 60 Then

                        If Not vn Then tsoft3 = tsoft3 + 1
                        vn = True
                        vent3.Visible = True
                        vent3.Text = Mid(soft3.Text, 1, 20)
                        ci3.Text = (Int(tp3.Text) * 60) - tsoft3
                        If Int(ci3.Text) = 50 Then
                            aviso3.TopMost = True
                            aviso3.Show()
                            aviso3.prog.Text = soft3.Text
                            aviso3.seg.Text = ci3.Text
                            Beep()
                        End If
                        If Int(ci3.Text) < 50 Then
                            aviso3.prog.Text = soft3.Text
                            aviso3.seg.Text = ci3.Text
                        End If
                        Label14.Text = Trim(pr.MainWindowTitle.ToString)
                    Else
                        pr.Kill()
                        vent3.Visible = False
                        C3.Visible = False
                        ci3.Visible = False
                        aviso3.TopMost = False
                        aviso3.Hide()
                        accion.Text = "Fin programa " & np3.Text & " exceso de tiempo"
                        anotar_fichaje(CInt(textcompro.Text), accion.Text)
                    End If
                Catch
                End Try
                Application.DoEvents()
            Next

        Catch
        End Try
        If vn = False Then

            vent3.Visible = False
            C3.Visible = False
            tsoft3 = 0
            ci3.Visible = False
            aviso3.TopMost = False
            aviso3.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Same as Timer8_Tick for slot 4, using np4, tp4 and tsoft4. The limit is tp4 times 60 ticks.
    ''' </summary>
    Private Sub Timer10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer10.Tick
        Dim vn As Boolean = False
        Try
            For Each pr As Process In Process.GetProcessesByName(np4.Text)

                Application.DoEvents()
                Try

                    If tsoft4 < Int(tp4.Text) * 60 Then

                        If Not vn Then tsoft4 = tsoft4 + 1
                        vn = True
                        vent4.Visible = True
                        vent4.Text = Mid(soft4.Text, 1, 20)
                        ci4.Text = (Int(tp4.Text) * 60) - tsoft4
                        If Int(ci4.Text) = 50 Then
                            aviso4.TopMost = True
                            aviso4.Show()
                            aviso4.prog.Text = soft4.Text
                            aviso4.seg.Text = ci4.Text
                            Beep()
                        End If
                        If Int(ci4.Text) < 50 Then
                            aviso4.prog.Text = soft4.Text
                            aviso4.seg.Text = ci4.Text
                        End If
                        Label14.Text = Trim(pr.MainWindowTitle.ToString)
                    Else
                        pr.Kill()
                        vent4.Visible = False
                        C4.Visible = False
                        ci4.Visible = False
                        aviso4.TopMost = False
                        aviso4.Hide()
                        accion.Text = "Fin programa " & np4.Text & " exceso de tiempo"
                        anotar_fichaje(CInt(textcompro.Text), accion.Text)
                    End If
                Catch
                End Try
                Application.DoEvents()
            Next

        Catch
        End Try
        If vn = False Then

            vent4.Visible = False
            C4.Visible = False
            tsoft4 = 0
            ci4.Visible = False
            aviso4.TopMost = False
            aviso4.Hide()

        End If
    End Sub
    ''' <summary>
    ''' Same as Timer8_Tick for slot 5, using np5, tp5 and tsoft5. The limit is tp5 times 60 ticks.
    ''' </summary>
    Private Sub Timer11_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer11.Tick
        Dim vn As Boolean = False
        Try
            For Each pr As Process In Process.GetProcessesByName(np5.Text)

                Application.DoEvents()
                Try

                    If tsoft5 < Int(tp5.Text) * 60 Then

                        If Not vn Then tsoft5 = tsoft5 + 1
                        vn = True
                        vent5.Visible = True
                        vent5.Text = Mid(soft5.Text, 1, 20)
                        ci5.Text = (Int(tp5.Text) * 60) - tsoft5
                        If Int(ci5.Text) = 50 Then
                            aviso5.TopMost = True
                            aviso5.Show()
                            aviso5.prog.Text = soft5.Text
                            aviso5.seg.Text = ci5.Text
                            Beep()
                        End If
                        If Int(ci5.Text) < 50 Then
                            aviso5.prog.Text = soft5.Text
                            aviso5.seg.Text = ci5.Text
                        End If
                        Label14.Text = Trim(pr.MainWindowTitle.ToString)
                    Else
                        pr.Kill()
                        vent5.Visible = False
                        C5.Visible = False
                        ci5.Visible = False
                        aviso5.TopMost = False
                        aviso5.Hide()
                        accion.Text = "Fin programa " & np5.Text & " exceso de tiempo"
                        anotar_fichaje(CInt(textcompro.Text), accion.Text)
                    End If
                Catch
                End Try
                Application.DoEvents()
            Next

        Catch
        End Try
        If vn = False Then

            vent5.Visible = False
            C5.Visible = False
            tsoft5 = 0
            ci5.Visible = False
            aviso5.TopMost = False
            aviso5.Hide()

        End If
    End Sub

End Class
