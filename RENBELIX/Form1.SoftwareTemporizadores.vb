' Limits how long each of eleven configured programs may run: Timer12 through Timer22 each watch
' one process name and count the ticks it stays running, and the limit treats each tick as one
' second. Every handler follows the same pattern. np# holds the process name, tp# the limit in
' minutes, tsoft# the elapsed count, ci# the remaining seconds, vent# and c# on-form indicators,
' and aviso# a warning window raised when 50 seconds remain. When the count reaches the limit,
' each running instance is killed and a message built in accion is passed with textcompro.Text to
' anotar_fichaje. A tick that counts no time resets the slot, so time is tracked per continuous
' run rather than cumulatively.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Net.Mail
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles slot 6 (np6, tp6, tsoft6, ci6, vent6, c6, aviso6). On each tick it adds at most one
    ''' to tsoft6, then refreshes the countdown and warning, or kills every instance once the limit
    ''' is reached. If the tick counted nothing, the block after the loop resets the slot.
    ''' </summary>
    Private Sub Timer12_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer12.Tick
        ' aver records whether this tick counted time. It keeps tsoft6 to one increment per tick
        ' even when several instances share the name, and it decides whether the reset after the
        ' loop runs.
        Dim aver As Boolean = False

        Try
            ' GetProcessesByName matches Process.ProcessName, which carries no ".exe" extension.
            ' When nothing is running it returns an empty array, so the loop body is skipped and
            ' aver stays False.
            Dim proceso12() As Process = Process.GetProcessesByName(np6.Text)

            For Each elproceso12 As Process In proceso12

                ' DoEvents lets the form dispatch pending messages mid-loop, which can include
                ' other slot timers' ticks; those handlers write to the same Label14 and accion
                ' controls.
                Application.DoEvents()
                ' An exception for one instance is swallowed here and the loop moves on to the
                ' next instance. Examples are Int failing on a non-numeric tp6, or Kill throwing.
                ' If it happens before aver is set, this tick counts nothing and the slot is reset
                ' below.
                Try

                    ' The limit is tp6 minutes expressed in ticks. Example with tp6 = "2", so the
                    ' limit is 120: the first tick with the program running raises tsoft6 to 1 and
                    ' shows 119. The tick that raises it to 120 shows 0. On the next tick 120 <
                    ' 120 fails, and the Else branch kills the program.
                    If tsoft6 < (Int(tp6.Text) * 60) Then

                        ' Only the first instance examined in a tick increments the counter; later
                        ' instances with the same name go straight to the display updates without
                        ' adding time.
                        If Not aver Then tsoft6 = tsoft6 + 1
                        aver = True

                        vent6.Visible = True
                        ' Mid keeps at most the first 20 characters of soft6.Text, and a shorter
                        ' name passes through unchanged.
                        vent6.Text = Mid(soft6.Text, 1, 20)

                        ' The difference is stored as text through implicit conversion under
                        ' Option Strict Off, and the two checks below read it back with Int.
                        ci6.Text = (Int(tp6.Text) * 60) - tsoft6

                        ' Equality holds on only the one tick where exactly 50 remain, so the
                        ' window is raised topmost and beeps once per run. Any limit of one minute
                        ' or more passes through 50, so the window always appears before the kill.
                        If Int(ci6.Text) = 50 Then

                            aviso6.TopMost = True
                            aviso6.Show()
                            aviso6.prog.Text = soft6.Text
                            aviso6.seg.Text = ci6.Text
                            Beep()

                        End If

                        ' Below 50 only the labels are refreshed, because the window stays visible
                        ' from the 50-second tick onward.
                        If Int(ci6.Text) < 50 Then

                            aviso6.prog.Text = soft6.Text
                            aviso6.seg.Text = ci6.Text

                        End If

                        ' Every slot timer writes Label14, so it ends up holding the title of
                        ' whichever instance was processed last across all timers.
                        Label14.Text = Trim(elproceso12.MainWindowTitle.ToString)
                    Else

                        ' This branch is reached once tsoft6 equals the limit. Each instance with
                        ' the name is killed in this same pass, and each one writes its own log
                        ' entry. aver stays False on this path, so the block after the loop also
                        ' sets tsoft6 back to 0.
                        elproceso12.Kill()
                        vent6.Visible = False
                        c6.Visible = False
                        ci6.Visible = False
                        aviso6.TopMost = False
                        aviso6.Hide()

                        ' The message is built in accion.Text first because anotar_fichaje
                        ' receives that control's text together with textcompro.Text; the
                        ' empty-string pieces add nothing.
                        accion.Text = "Fin programa " & "" & np6.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)

                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        ' This runs when no time was counted this tick: no instance was found, the lookup or
        ' parsing failed, or the limit branch killed the program. Clearing tsoft6 here gives the
        ' next run of the program the full tp6 allowance again.
        If aver = False Then
            vent6.Visible = False
            c6.Visible = False
            tsoft6 = 0
            ci6.Visible = False

            aviso6.TopMost = False
            aviso6.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle as Timer12_Tick for slot 7 (np7, tp7, tsoft7, ci7, vent7, c7, aviso7). Example
    ''' with tp7 = "5": the limit is 300, the warning appears when tsoft7 reaches 250, and the kill
    ''' happens on the tick after it reaches 300.
    ''' </summary>
    Private Sub Timer13_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer13.Tick
        Dim aver As Boolean = False

        Try
            Dim proceso13() As Process = Process.GetProcessesByName(np7.Text)

            For Each elproceso13 As Process In proceso13

                Application.DoEvents()
                Try

                    If tsoft7 < (Int(tp7.Text) * 60) Then

                        If Not aver Then tsoft7 = tsoft7 + 1
                        aver = True

                        vent7.Visible = True
                        vent7.Text = Mid(soft7.Text, 1, 20)

                        ci7.Text = (Int(tp7.Text) * 60) - tsoft7

                        If Int(ci7.Text) = 50 Then

                            aviso7.TopMost = True
                            aviso7.Show()
                            aviso7.prog.Text = soft7.Text
                            aviso7.seg.Text = ci7.Text
                            Beep()

                        End If

                        If Int(ci7.Text) < 50 Then

                            aviso7.prog.Text = soft7.Text
                            aviso7.seg.Text = ci7.Text

                        End If

                        Label14.Text = Trim(elproceso13.MainWindowTitle.ToString)
                    Else

                        ' If Kill throws, for instance because the process has already exited, the
                        ' empty Catch below skips the hiding and logging for that instance.
                        elproceso13.Kill()
                        vent7.Visible = False
                        c7.Visible = False
                        ci7.Visible = False
                        aviso7.TopMost = False
                        aviso7.Hide()

                        accion.Text = "Fin programa " & "" & np7.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)

                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent7.Visible = False
            c7.Visible = False
            tsoft7 = 0
            ci7.Visible = False

            aviso7.TopMost = False
            aviso7.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 8 (np8, tp8, tsoft8, ci8, vent8, c8, aviso8). Example with tp8 = "1":
    ''' the limit is 60, the first counted tick leaves 59, so the 50-second warning appears on the
    ''' tenth tick.
    ''' </summary>
    Private Sub Timer14_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer14.Tick
        Dim aver As Boolean = False

        Try
            Dim proceso14() As Process = Process.GetProcessesByName(np8.Text)

            For Each elproceso14 As Process In proceso14

                Application.DoEvents()
                Try

                    ' If tp8.Text is empty or not numeric, Int throws on every tick that finds an
                    ' instance. In that case aver never becomes True, nothing is ever killed, and
                    ' the slot stays reset.
                    If tsoft8 < (Int(tp8.Text) * 60) Then

                        If Not aver Then tsoft8 = tsoft8 + 1
                        aver = True

                        vent8.Visible = True
                        vent8.Text = Mid(soft8.Text, 1, 20)

                        ci8.Text = (Int(tp8.Text) * 60) - tsoft8

                        If Int(ci8.Text) = 50 Then

                            aviso8.TopMost = True
                            aviso8.Show()
                            aviso8.prog.Text = soft8.Text
                            aviso8.seg.Text = ci8.Text
                            Beep()

                        End If

                        If Int(ci8.Text) < 50 Then

                            aviso8.prog.Text = soft8.Text
                            aviso8.seg.Text = ci8.Text

                        End If

                        Label14.Text = Trim(elproceso14.MainWindowTitle.ToString)
                    Else

                        elproceso14.Kill()
                        vent8.Visible = False
                        c8.Visible = False
                        ci8.Visible = False
                        aviso8.TopMost = False
                        aviso8.Hide()

                        accion.Text = "Fin programa " & "" & np8.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)

                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent8.Visible = False
            c8.Visible = False
            tsoft8 = 0
            ci8.Visible = False

            aviso8.TopMost = False
            aviso8.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 9 (np9, tp9, tsoft9, ci9, vent9, c9, aviso9).
    ''' </summary>
    Private Sub Timer15_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer15.Tick
        Dim aver As Boolean = False

        Try
            Dim proceso15() As Process = Process.GetProcessesByName(np9.Text)

            For Each elproceso15 As Process In proceso15

                Application.DoEvents()
                Try

                    ' tsoft9 keeps growing only while every consecutive tick finds an instance. A
                    ' single tick with none resets it, even if the program is started again right
                    ' after.
                    If tsoft9 < (Int(tp9.Text) * 60) Then

                        If Not aver Then tsoft9 = tsoft9 + 1
                        aver = True

                        vent9.Visible = True
                        vent9.Text = Mid(soft9.Text, 1, 20)

                        ci9.Text = (Int(tp9.Text) * 60) - tsoft9

                        If Int(ci9.Text) = 50 Then

                            aviso9.TopMost = True
                            aviso9.Show()
                            aviso9.prog.Text = soft9.Text
                            aviso9.seg.Text = ci9.Text
                            Beep()

                        End If

                        If Int(ci9.Text) < 50 Then

                            aviso9.prog.Text = soft9.Text
                            aviso9.seg.Text = ci9.Text

                        End If

                        Label14.Text = Trim(elproceso15.MainWindowTitle.ToString)
                    Else

                        elproceso15.Kill()
                        vent9.Visible = False
                        c9.Visible = False
                        ci9.Visible = False
                        aviso9.TopMost = False
                        aviso9.Hide()

                        accion.Text = "Fin programa " & "" & np9.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)

                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent9.Visible = False
            c9.Visible = False
            tsoft9 = 0
            ci9.Visible = False

            aviso9.TopMost = False
            aviso9.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 10 (np10, tp10, tsoft10, ci10, vent10, c10, aviso10).
    ''' </summary>
    Private Sub Timer16_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer16.Tick
        Dim aver As Boolean = False
        Try
            Dim proceso16() As Process = Process.GetProcessesByName(np10.Text)

            For Each elproceso16 As Process In proceso16

                Application.DoEvents()
                Try

                    ' Two copies of np10 running together still use up one second per tick,
                    ' because aver blocks the second increment; at the limit both copies are
                    ' killed in the same pass.
                    If tsoft10 < (Int(tp10.Text) * 60) Then

                        If Not aver Then tsoft10 = tsoft10 + 1
                        aver = True

                        vent10.Visible = True
                        vent10.Text = Mid(soft10.Text, 1, 20)

                        ci10.Text = (Int(tp10.Text) * 60) - tsoft10

                        If Int(ci10.Text) = 50 Then

                            aviso10.TopMost = True
                            aviso10.Show()
                            aviso10.prog.Text = soft10.Text
                            aviso10.seg.Text = ci10.Text
                            Beep()

                        End If

                        If Int(ci10.Text) < 50 Then

                            aviso10.prog.Text = soft10.Text
                            aviso10.seg.Text = ci10.Text

                        End If

                        Label14.Text = Trim(elproceso16.MainWindowTitle.ToString)
                    Else

                        elproceso16.Kill()
                        vent10.Visible = False
                        c10.Visible = False
                        ci10.Visible = False
                        aviso10.TopMost = False
                        aviso10.Hide()

                        accion.Text = "Fin programa " & "" & np10.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)

                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent10.Visible = False
            c10.Visible = False
            tsoft10 = 0
            ci10.Visible = False

            aviso10.TopMost = False
            aviso10.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 11 (np11, tp11, tsoft11, ci11, vent11, c11, aviso11).
    ''' </summary>
    Private Sub Timer17_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer17.Tick
        Dim aver As Boolean = False
        Try
            Dim proceso17() As Process = Process.GetProcessesByName(np11.Text)

            For Each elproceso17 As Process In proceso17

                Application.DoEvents()
                Try

                    If tsoft11 < (Int(tp11.Text) * 60) Then

                        If Not aver Then tsoft11 = tsoft11 + 1
                        aver = True

                        vent11.Visible = True
                        vent11.Text = Mid(soft11.Text, 1, 20)

                        ci11.Text = (Int(tp11.Text) * 60) - tsoft11

                        If Int(ci11.Text) = 50 Then

                            aviso11.TopMost = True
                            aviso11.Show()

                            aviso11.prog.Text = soft11.Text
                            aviso11.seg.Text = ci11.Text
                            Beep()

                        End If

                        If Int(ci11.Text) < 50 Then

                            aviso11.prog.Text = soft11.Text
                            aviso11.seg.Text = ci11.Text

                        End If

                        Label14.Text = Trim(elproceso17.MainWindowTitle.ToString)
                    Else

                        elproceso17.Kill()
                        vent11.Visible = False
                        c11.Visible = False
                        ci11.Visible = False
                        aviso11.TopMost = False
                        aviso11.Hide()

                        accion.Text = "Fin programa " & "" & np11.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)
                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        ' The reset also clears TopMost and hides aviso11, so a warning left open when the program
        ' closed early or was killed does not stay above other windows.
        If aver = False Then
            vent11.Visible = False
            c11.Visible = False
            tsoft11 = 0
            ci11.Visible = False

            aviso11.TopMost = False
            aviso11.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 12 (np12, tp12, tsoft12, ci12, vent12, c12, aviso12).
    ''' </summary>
    Private Sub Timer18_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer18.Tick
        Dim aver As Boolean = False
        Try
            Dim proceso18() As Process = Process.GetProcessesByName(np12.Text)

            For Each elproceso18 As Process In proceso18

                Application.DoEvents()
                Try

                    If tsoft12 < (Int(tp12.Text) * 60) Then

                        If Not aver Then tsoft12 = tsoft12 + 1
                        aver = True

                        vent12.Visible = True
                        vent12.Text = Mid(soft12.Text, 1, 20)

                        ci12.Text = (Int(tp12.Text) * 60) - tsoft12

                        ' Example with tp12 = "10": the limit is 600, so this branch fires when
                        ' tsoft12 reaches 550.
                        If Int(ci12.Text) = 50 Then

                            aviso12.TopMost = True
                            aviso12.Show()

                            aviso12.prog.Text = soft12.Text
                            aviso12.seg.Text = ci12.Text
                            Beep()

                        End If

                        If Int(ci12.Text) < 50 Then

                            aviso12.prog.Text = soft12.Text
                            aviso12.seg.Text = ci12.Text

                        End If

                        Label14.Text = Trim(elproceso18.MainWindowTitle.ToString)
                    Else

                        elproceso18.Kill()
                        vent12.Visible = False
                        c12.Visible = False
                        ci12.Visible = False
                        aviso12.TopMost = False
                        aviso12.Hide()

                        accion.Text = "Fin programa " & "" & np12.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)
                    End If

                Catch

                End Try


                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent12.Visible = False
            c12.Visible = False
            tsoft12 = 0
            ci12.Visible = False

            aviso12.TopMost = False
            aviso12.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 13 (np13, tp13, tsoft13, ci13, vent13, c13, aviso13).
    ''' </summary>
    Private Sub Timer19_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer19.Tick
        Dim aver As Boolean = False
        Try
            Dim proceso19() As Process = Process.GetProcessesByName(np13.Text)

            For Each elproceso19 As Process In proceso19

                Application.DoEvents()
                Try

                    If tsoft13 < (Int(tp13.Text) * 60) Then

                        If Not aver Then tsoft13 = tsoft13 + 1
                        aver = True

                        vent13.Visible = True
                        vent13.Text = Mid(soft13.Text, 1, 20)

                        ci13.Text = (Int(tp13.Text) * 60) - tsoft13

                        If Int(ci13.Text) = 50 Then

                            aviso13.TopMost = True
                            aviso13.Show()

                            aviso13.prog.Text = soft13.Text
                            aviso13.seg.Text = ci13.Text
                            Beep()

                        End If

                        If Int(ci13.Text) < 50 Then

                            aviso13.prog.Text = soft13.Text
                            aviso13.seg.Text = ci13.Text

                        End If

                        Label14.Text = Trim(elproceso19.MainWindowTitle.ToString)
                    Else

                        elproceso19.Kill()
                        vent13.Visible = False
                        c13.Visible = False
                        ci13.Visible = False
                        aviso13.TopMost = False
                        aviso13.Hide()
                        ' With np13 holding a name N, accion reads "Fin programa N exceso de
                        ' tiempo" before it is logged.
                        accion.Text = "Fin programa " & "" & np13.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)
                    End If

                Catch

                End Try


                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent13.Visible = False
            c13.Visible = False
            tsoft13 = 0
            ci13.Visible = False

            aviso13.TopMost = False
            aviso13.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 14 (np14, tp14, tsoft14, ci14, vent14, c14, aviso14).
    ''' </summary>
    Private Sub Timer20_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer20.Tick
        Dim aver As Boolean = False
        Try
            Dim proceso20() As Process = Process.GetProcessesByName(np14.Text)

            For Each elproceso20 As Process In proceso20

                Application.DoEvents()
                Try

                    ' tp14 is read again on every tick, so editing it while the program runs
                    ' changes the remaining time at once. Lowering it to or below the elapsed
                    ' count sends the next tick straight to the kill.
                    If tsoft14 < (Int(tp14.Text) * 60) Then
                        If Not aver Then tsoft14 = tsoft14 + 1
                        aver = True
                        vent14.Visible = True
                        vent14.Text = Mid(soft14.Text, 1, 20)

                        ci14.Text = (Int(tp14.Text) * 60) - tsoft14

                        If Int(ci14.Text) = 50 Then

                            aviso14.TopMost = True
                            aviso14.Show()
                            aviso14.prog.Text = soft14.Text
                            aviso14.seg.Text = ci14.Text
                            Beep()

                        End If

                        If Int(ci14.Text) < 50 Then

                            aviso14.prog.Text = soft14.Text
                            aviso14.seg.Text = ci14.Text

                        End If

                        Label14.Text = Trim(elproceso20.MainWindowTitle.ToString)
                    Else

                        elproceso20.Kill()
                        vent14.Visible = False
                        c14.Visible = False
                        ci14.Visible = False
                        aviso14.TopMost = False
                        aviso14.Hide()
                        accion.Text = "Fin programa " & "" & np14.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)
                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent14.Visible = False
            c14.Visible = False
            tsoft14 = 0
            ci14.Visible = False

            aviso14.TopMost = False
            aviso14.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 15 (np15, tp15, tsoft15, ci15, vent15, c15, aviso15).
    ''' </summary>
    Private Sub Timer21_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer21.Tick
        Dim aver As Boolean = False
        Try
            Dim proceso21() As Process = Process.GetProcessesByName(np15.Text)

            For Each elproceso21 As Process In proceso21

                Application.DoEvents()
                Try

                    If tsoft15 < (Int(tp15.Text) * 60) Then
                        If Not aver Then tsoft15 = tsoft15 + 1
                        aver = True
                        vent15.Visible = True
                        vent15.Text = Mid(soft15.Text, 1, 20)
                        ' ci15 bottoms out at 0 and never goes negative, because the increment
                        ' happens only while tsoft15 is below the limit.
                        ci15.Text = (Int(tp15.Text) * 60) - tsoft15

                        If Int(ci15.Text) = 50 Then

                            aviso15.TopMost = True
                            aviso15.Show()

                            aviso15.prog.Text = soft15.Text
                            aviso15.seg.Text = ci15.Text
                            Beep()

                        End If

                        If Int(ci15.Text) < 50 Then

                            aviso15.prog.Text = soft15.Text
                            aviso15.seg.Text = ci15.Text

                        End If

                        Label14.Text = Trim(elproceso21.MainWindowTitle.ToString)
                    Else

                        elproceso21.Kill()
                        vent15.Visible = False
                        c15.Visible = False
                        ci15.Visible = False
                        aviso15.TopMost = False
                        aviso15.Hide()
                        accion.Text = "Fin programa " & "" & np15.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)
                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent15.Visible = False
            c15.Visible = False
            tsoft15 = 0
            ci15.Visible = False

            aviso15.TopMost = False
            aviso15.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same cycle for slot 16 (np16, tp16, tsoft16, ci16, vent16, c16, aviso16).
    ''' </summary>
    Private Sub Timer22_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer22.Tick
        Dim aver As Boolean = False
        Try
            Dim proceso22() As Process = Process.GetProcessesByName(np16.Text)

            For Each elproceso22 As Process In proceso22

                Application.DoEvents()
                Try

                    If tsoft16 < (Int(tp16.Text) * 60) Then

                        If Not aver Then tsoft16 = tsoft16 + 1
                        aver = True

                        vent16.Visible = True
                        vent16.Text = Mid(soft16.Text, 1, 20)

                        ci16.Text = (Int(tp16.Text) * 60) - tsoft16

                        If Int(ci16.Text) = 50 Then

                            aviso16.TopMost = True
                            aviso16.Show()
                            aviso16.prog.Text = soft16.Text
                            aviso16.seg.Text = ci16.Text
                            Beep()

                        End If

                        If Int(ci16.Text) < 50 Then

                            aviso16.prog.Text = soft16.Text
                            aviso16.seg.Text = ci16.Text

                        End If

                        Label14.Text = Trim(elproceso22.MainWindowTitle.ToString)
                    Else

                        ' As in the other slots, each instance still running at the limit is
                        ' killed, and logging follows only if Kill returns without throwing.
                        elproceso22.Kill()
                        vent16.Visible = False
                        c16.Visible = False
                        ci16.Visible = False
                        aviso16.TopMost = False
                        aviso16.Hide()

                        accion.Text = "Fin programa " & "" & np16.Text & "" & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)

                    End If

                Catch

                End Try

                Application.DoEvents()
            Next

        Catch

        End Try

        If aver = False Then
            vent16.Visible = False
            c16.Visible = False
            tsoft16 = 0
            ci16.Visible = False

            aviso16.TopMost = False
            aviso16.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the handlers above, this one carries no Handles clause, so this declaration does not
    ''' bind it to Timer23's Tick event, and its body does nothing when called.
    ''' </summary>
    Private Sub Timer23_Tick(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

End Class
