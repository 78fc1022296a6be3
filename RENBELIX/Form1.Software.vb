Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient
Imports NBioBSPCOMLib
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub comprobar_soft_simpel(ByVal num As Integer)
        Select Case num
            Case 1
                If ss1.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 2
                If ss2.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 3
                If ss3.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 4
                If ss4.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 5
                If ss5.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 6
                If ss6.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 7
                If ss7.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 8
                If ss8.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 9
                If ss9.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 10
                If ss10.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 11
                If ss11.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 12
                If ss12.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 13
                If ss13.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 14
                If ss14.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 15
                If ss15.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
            Case 16
                If ss16.Text = "1" Then
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\user_simpel.dp"
                        Dim strTexto As String = usuario_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                    Try
                        Dim strArchivo As String = "c:\infoRENBELIX\pass_simpel.dp"
                        Dim strTexto As String = password_simpel.Text
                        Dim aStream As System.IO.Stream = System.IO.File.Open(strArchivo, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
                        Dim sw As New System.IO.StreamWriter(aStream)
                        sw.Write(strTexto)
                        sw.Close()
                    Catch
                    End Try
                End If
        End Select
    End Sub

    Private Sub Timer5_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Dim fincheck As Boolean = False
        Try

            'VALORACION UNO

            Dim listaprocesos() As Process
            Dim singleprog As Process

            listaprocesos = Process.GetProcessesByName(np1.Text)
            For Each singleprog In listaprocesos
                Try
                    If tsoft1 < Int(tp1.Text) * 60 Then
                        If Not fincheck Then tsoft1 = tsoft1 + 1
                        fincheck = True
                        vent1.Visible = True
                        vent1.Text = Mid(soft1.Text, 1, 20)
                        ci1.Text = Int(tp1.Text) * 60 - tsoft1

                        If Int(ci1.Text) = 50 Then

                            aviso.TopMost = True
                            aviso.Show()
                            aviso.prog.Text = soft1.Text
                            aviso.seg.Text = ci1.Text
                            Beep()

                        End If

                        If Int(ci1.Text) < 50 Then
                            aviso.prog.Text = soft1.Text
                            aviso.seg.Text = ci1.Text
                        End If
                        Application.DoEvents()
                        Label14.Text = Trim(singleprog.MainWindowTitle.ToString)

                    Else
                        singleprog.Kill()
                        vent1.Visible = False
                        C1.Visible = False
                        ci1.Visible = False
                        aviso.TopMost = False
                        aviso.Hide()
                        accion.Text = "Fin programa " & np1.Text & " exceso de tiempo"
                        anotar_fichaje(textcompro.Text, accion.Text)

                    End If


                Catch
                End Try
                Application.DoEvents()

            Next singleprog

        Catch
        End Try

        If fincheck = False Then
            vent1.Visible = False
            C1.Visible = False
            tsoft1 = 0
            ci1.Visible = False
            aviso.TopMost = False
            aviso.Hide()
        End If



    End Sub

    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click

        Me.ComboBox1.Items.Clear()
        EnumWindows(AddressOf fEnumWindowsCallBack, 0)
    End Sub

    Private Sub vent1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vent1.ButtonClick

    End Sub

    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

    End Sub


    Private Sub Timer6_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer6.Tick

    End Sub


    Private Sub C4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C4.Click

        Try
            Dim listaprocesos() As Process
            Dim singleprog As Process

            listaprocesos = Process.GetProcessesByName(np4.Text)
            For Each singleprog In listaprocesos


                Try
                    singleprog.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np4.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent4.Visible = False
                C4.Visible = False
                tsoft4 = 0
                ci4.Visible = False
                aviso4.TopMost = False
                aviso4.Hide()

            Next singleprog
        Catch
        End Try
    End Sub

    Private Sub C5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C5.Click

        Try
            Dim listaprocesos() As Process
            Dim singleprog As Process

            listaprocesos = Process.GetProcessesByName(np5.Text)
            For Each singleprog In listaprocesos


                Try
                    singleprog.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np5.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent5.Visible = False
                C5.Visible = False
                tsoft5 = 0
                ci5.Visible = False
                aviso5.TopMost = False
                aviso5.Hide()

            Next singleprog
        Catch
        End Try
    End Sub

    Private Sub C1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1.Click

        Try
            Dim listaprocesos() As Process
            Dim singleprog As Process

            listaprocesos = Process.GetProcessesByName(np1.Text)
            For Each singleprog In listaprocesos


                Try
                    singleprog.Kill()
                Catch
                    MsgBox("Error " & Err.Description)
                    Continue For
                End Try
                accion.Text = "Fin programa " & np1.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                vent1.Visible = False
                C1.Visible = False
                tsoft1 = 0
                ci1.Visible = False
                aviso.TopMost = False
                aviso.Hide()

            Next singleprog
        Catch
        End Try
    End Sub

End Class
