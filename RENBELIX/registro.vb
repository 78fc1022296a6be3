' Runs a registration window that either activates the program with a serial number or starts a
' trial. Each button checks the text boxes in a set order and copies the values into My.Settings.
' It then replaces one .dp file per value in a fixed configuration folder with that value passed
' through encriptador.EncriptarCadena. Finally it calls enviar_Email to report the result by SMTP
' and shows Form1 again, which the load handler hid. enviar_Email stores in My.Settings whether
' the send worked, and keeps the unsent text when it fails.
Imports System.Web.Mail

Public Class registro
    Dim obj As SmtpMail
    Dim Attachment As MailAttachment
    ''' <summary>
    ''' A single MailMessage is reused by every enviar_Email call; each call overwrites To, From,
    ''' Subject and Body before sending.
    ''' </summary>
    Dim Mailmsg As New MailMessage

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Forces an immediate restart with zero delay, then End stops this process at once.
        Shell("shutdown.exe -r -f -t 00 ", AppWinStyle.MinimizedFocus)
        End
    End Sub

    Private Sub registro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays hidden while this window is open and is shown again only by the two success
        ' paths below.
        Form1.Hide()
        Form1.VolumeSerialNumber()

    End Sub

    Sub enviar_Email(ByVal tema As String, ByVal tema2 As String)
        Try
            SmtpMail.SmtpServer = "smtp.correo.example"
            Mailmsg.To = "info@correo.example"
            ' The sender display text is built from the company and email boxes, so the received
            ' mail shows who filled in the form.
            Mailmsg.From = "\" & registradoa.Text & " - " & email.Text & "\ < registro@correo.example >"
            Mailmsg.BodyFormat = MailFormat.Text
            Mailmsg.Subject = tema

            ' Example: tema2 "a@b - Acme" gives the body "RENBELIX - a@b - Acme".
            Mailmsg.Body = "RENBELIX - " & tema2
            SmtpMail.Send(Mailmsg)

            My.Settings.enviado_email = True
        Catch ex As Exception
            ' Any exception from the settings or the send lands here, so no mail failure reaches
            ' the button handlers.
            My.Settings.enviado_email = False
            ' Keeps subject and body joined by " - ", for example "Version de Prueba - Version de
            ' Prueba a@b - Acme".
            My.Settings.email_pendiente = tema & " - " & tema2
        End Try
        ' Outside the Try, so the flag and any pending text are saved whether the send succeeded
        ' or not.
        My.Settings.Save()

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' All three error labels are reset first, so only the current failure stays visible.
        Label15.Visible = False
        Label16.Visible = False
        Label17.Visible = False

        ' Checks run in order and only the first failure shows. With the serial and email both
        ' empty, Label16 appears and Label15 does not, because the email test is never reached.
        If nserie.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
            Label16.Visible = True
        Else
            If email.Text = "" Then
                Label15.Visible = True
            Else
                ' Activation needs the typed serial to equal the text in Label9 exactly. Otherwise
                ' the failed attempt is mailed and Label17 is shown.
                If nserie.Text = Label9.Text Then


                    My.Settings.empresa = registradoa.Text
                    My.Settings.maquina = nmaquina.Text
                    My.Settings.n_serie = nserie.Text
                    My.Settings.registrado = "1"
                    Dim enc As encriptador = New encriptador
                    Dim dir As String = "c:\infoRENBELIX\configuracion\emp.dp"
                    ' The old file is deleted because OpenOrCreate does not truncate, so a shorter
                    ' new value would leave trailing bytes of the old one. Delete errors are
                    ' swallowed and the write still runs.
                    If System.IO.File.Exists(dir) = True Then
                        Try
                            System.IO.File.Delete(dir)
                        Catch ex As Exception
                        End Try

                    End If
                    Dim empresa As String = enc.EncriptarCadena(My.Settings.empresa)
                    ' File.Open throws if the configuration folder does not exist, and this
                    ' handler has no Try around it.
                    Dim myFile As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                    Dim myWriter As New IO.StreamWriter(myFile)
                    myWriter.Write(empresa)
                    myWriter.Close()

                    ' The same delete-then-write pattern repeats for the machine, serial and
                    ' registered-flag files, each reusing dir.
                    dir = "c:\infoRENBELIX\configuracion\maq.dp"
                    If System.IO.File.Exists(dir) = True Then
                        Try
                            System.IO.File.Delete(dir)
                        Catch ex As Exception
                        End Try

                    End If
                    Dim maquina As String = enc.EncriptarCadena(My.Settings.maquina)
                    Dim myFile2 As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                    Dim myWriter2 As New IO.StreamWriter(myFile2)
                    myWriter2.Write(maquina)
                    myWriter2.Close()

                    dir = "c:\infoRENBELIX\configuracion\n_s.dp"
                    If System.IO.File.Exists(dir) = True Then
                        Try
                            System.IO.File.Delete(dir)
                        Catch ex As Exception
                        End Try

                    End If
                    Dim serie As String = enc.EncriptarCadena(My.Settings.n_serie)
                    Dim myFile3 As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                    Dim myWriter3 As New IO.StreamWriter(myFile3)
                    myWriter3.Write(serie)
                    myWriter3.Close()

                    dir = "c:\infoRENBELIX\configuracion\reg.dp"
                    If System.IO.File.Exists(dir) = True Then
                        Try
                            System.IO.File.Delete(dir)
                        Catch ex As Exception
                        End Try

                    End If
                    Dim registrado As String = enc.EncriptarCadena(My.Settings.registrado)
                    Dim myFile4 As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                    Dim myWriter4 As New IO.StreamWriter(myFile4)
                    myWriter4.Write(registrado)
                    myWriter4.Close()


                    ' Persists the four values set above before the mail is sent. enviar_Email
                    ' saves again after recording the send result.
                    My.Settings.Save()
                    Form1.Label18.Text = "Programa Registrado, Gracias."
                    ' Body example: "a@b - Acme - PC1 - 123" after enviar_Email adds its "RENBELIX
                    ' - " prefix.
                    enviar_Email("Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
                    ' This window closes before Form1 is shown and focused, so the label text set
                    ' above is what the user sees.
                    Me.Close()
                    Form1.Show()
                    Form1.Focus()
                Else
                    enviar_Email("Intento fallido de Registro", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
                    Label17.Visible = True
                End If
            End If

        End If
        
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Label15.Visible = False
        Label16.Visible = False
        Label17.Visible = False

        ' The trial path checks email first and then the company name. The machine name is
        ' optional here, unlike in activation.
        If email.Text = "" Then 
            Label15.Visible = True
        Else
            If registradoa.Text = "" Then
                Label18.Visible = True
            Else
                ' Now.Date stores today with the time cut off; prueba is kept as the string "1".
                My.Settings.f_prueba = Now.Date
                My.Settings.prueba = "1"
                My.Settings.empresa = registradoa.Text
                My.Settings.email = email.Text
                My.Settings.maquina = nmaquina.Text
                My.Settings.Save()
                Dim enc As encriptador = New encriptador
                ' The same delete-then-write pattern writes five files in turn: trial date, trial
                ' flag, company, email and machine.
                Dim dir As String = "c:\infoRENBELIX\configuracion\f_p.dp"
                If System.IO.File.Exists(dir) = True Then
                    Try
                        System.IO.File.Delete(dir)
                    Catch ex As Exception
                    End Try

                End If
                ' f_prueba is handed straight to EncriptarCadena, so the stored text is whatever
                ' string form that call receives.
                Dim date_prueba As String = enc.EncriptarCadena(My.Settings.f_prueba)
                Dim myFile As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                Dim myWriter As New IO.StreamWriter(myFile)
                myWriter.Write(date_prueba)
                myWriter.Close()

                dir = "c:\infoRENBELIX\configuracion\pru.dp"
                If System.IO.File.Exists(dir) = True Then
                    Try
                        System.IO.File.Delete(dir)
                    Catch ex As Exception
                    End Try

                End If
                Dim prueba As String = enc.EncriptarCadena(My.Settings.prueba)
                Dim myFile2 As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                Dim myWriter2 As New IO.StreamWriter(myFile2)
                myWriter2.Write(prueba)
                myWriter2.Close()

                dir = "c:\infoRENBELIX\configuracion\emp.dp"
                If System.IO.File.Exists(dir) = True Then
                    Try
                        System.IO.File.Delete(dir)
                    Catch ex As Exception
                    End Try

                End If
                Dim empresa As String = enc.EncriptarCadena(My.Settings.empresa)
                Dim myFile3 As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                Dim myWriter3 As New IO.StreamWriter(myFile3)
                myWriter3.Write(empresa)
                myWriter3.Close()

                dir = "c:\infoRENBELIX\configuracion\ema.dp"
                If System.IO.File.Exists(dir) = True Then
                    Try
                        System.IO.File.Delete(dir)
                    Catch ex As Exception
                    End Try

                End If
                Dim correo As String = enc.EncriptarCadena(My.Settings.email)
                Dim myFile4 As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                Dim myWriter4 As New IO.StreamWriter(myFile4)
                myWriter4.Write(correo)
                myWriter4.Close()

                dir = "c:\infoRENBELIX\configuracion\maq.dp"
                If System.IO.File.Exists(dir) = True Then
                    Try
                        System.IO.File.Delete(dir)
                    Catch ex As Exception
                    End Try

                End If
                Dim maquina As String = enc.EncriptarCadena(My.Settings.maquina)
                Dim myFile5 As IO.FileStream = IO.File.Open(dir, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
                Dim myWriter5 As New IO.StreamWriter(myFile5)
                myWriter5.Write(maquina)
                myWriter5.Close()

                ' The mail is sent after all files are written, so a failed send leaves the trial
                ' already recorded locally.
                enviar_Email("Version de Prueba", "Version de Prueba " & email.Text & " - " & registradoa.Text)
                Form1.Label18.Text = "Dispone de 30 dias de prueba"
                Me.Close()
                ' regipru is set on Form1 after this window closes but before Form1 is shown, so
                ' Form1 sees the value when it appears.
                Form1.regipru = "1"
                Form1.Show()
            End If
        End If


    End Sub
End Class
