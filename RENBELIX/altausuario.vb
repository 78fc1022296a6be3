Public Class altausuario

    ''' <summary>
    ''' Choosing a department refills seccionalta with that department's sections.
    ''' </summary>
    Private Sub departamentoALTA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles departamentoALTA.SelectedIndexChanged
        Form1.llenarseccionesalta2()
    End Sub

    ''' <summary>
    ''' Takes the fingerprint for the code shown in codalta, as listusu does for an existing user.
    ''' Saving is allowed once the capture has run, whether it was taken or cancelled (Label13).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim id As Integer

        id = codalta.Text
        Dim sTemplate As String
        sTemplate = NSDK.NSDK_GetUserFIR
        If sTemplate <> "" Then
            NSDK.NSDK_AddFIR(sTemplate, id)
        End If
        Form1.ActInfoDB()
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.Guardaralta()
        Form1.cmdSaveDB_Click()
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form is kept between uses, so the next user starts again without saving until the
    ''' fingerprint step has run.
    ''' </summary>
    Private Sub altausuario_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Button2.Enabled = False
    End Sub
End Class
