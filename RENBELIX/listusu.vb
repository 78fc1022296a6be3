''' <summary>
''' A user-administration window: clicking a row of DataGrid1 reads that user's record from the
''' usuarios table through Form1's shared DBCon connection and fills the detail controls, with
''' cod.Text holding the ID. The save, delete and enroll actions all read cod.Text, so a row has to
''' be loaded before they run. modi unlocks the fields and guar relocks them after calling Form1's
''' save routines. Button2 deletes the user from the table and through NSDK_DelUser, and Button3
''' stores an NSDK template under the loaded ID. Every database step closes and reopens Form1.DBCon,
''' so Form1 must have created that connection before this form is used.
''' </summary>
Public Class listusu
    ''' <summary>
    ''' Unlocks the detail fields and the save, delete and enroll buttons while disabling itself, so
    ''' modi and guar toggle opposite each other here and in guar_Click.
    ''' </summary>
    Private Sub modi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modi.Click

        nombre.Enabled = True
        apellidos.Enabled = True
        telefono.Enabled = True
        email.Enabled = True
        ANACIMIENTO.Enabled = True
        CARGO.Enabled = True
        INFOEXTRA.Enabled = True
        departamento.Enabled = True
        horario.Enabled = True
        Activo.Enabled = True
        seccion.Enabled = True
        guar.Enabled = True
        modi.Enabled = False
        Button2.Enabled = True
        Button3.Enabled = True

    End Sub

    Private Sub guar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guar.Click


        ' Saving is delegated to Form1's default instance: guardarlistusuarios runs first, then
        ' cmdSaveDB_Click. The fields are relocked only after both return, so an exception from
        ' either leaves the form in edit mode.
        Form1.guardarlistusuarios()


        Form1.cmdSaveDB_Click()


        ' Returns the form to read-only mode. Button2 and Button3 are locked as well, so deleting
        ' or enrolling again needs another press of modi.
        nombre.Enabled = False


        telefono.Enabled = False
        apellidos.Enabled = False


        seccion.Enabled = False


        email.Enabled = False
        falta.Enabled = False


        ANACIMIENTO.Enabled = False
        CARGO.Enabled = False
        INFOEXTRA.Enabled = False
        departamento.Enabled = False
        horario.Enabled = False
        Activo.Enabled = False


        modi.Enabled = True


        guar.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' Closing a dialog keeps the form instance and its loaded fields alive for the next time it
    ''' is shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i, id As Integer

        ' cod.Text is converted implicitly to Integer, so a user must be loaded first; an empty or
        ' non-numeric cod throws here before any NSDK call.
        id = cod.Text
        Dim sTemplate As String
        sTemplate = NSDK.NSDK_GetUserFIR
        ' An empty string from NSDK_GetUserFIR skips enrolment; any other value is passed on as
        ' the template for the loaded id.
        If sTemplate <> "" Then
            i = NSDK.NSDK_AddFIR(sTemplate, id)
            ' A return of 0 from NSDK_AddFIR is treated as success, and Text1 then shows the next
            ' id. For example, cod "7" gives id 7, and Text1 becomes "8" through Integer addition
            ' followed by conversion to text.
            If i = 0 Then
                Text1.Text = id + 1
            End If
        End If
        ' ActInfoDB runs whether or not a template was captured or added.
        Form1.ActInfoDB()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Nothing happens unless the user answers Yes. The prompt shows the name and ID of the
        ' record currently loaded.
        If (MessageBox.Show("¿Desea eliminar al usuario " & nombre.Text & " con ID " & cod.Text & " ?", "BioSecuritas - Eliminacion de Usuario", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes) Then

            Dim sql As String
            Dim com As MySql.Data.MySqlClient.MySqlCommand

            ' The ID is bound as a parameter, so cod.Text reaches the server as a value and not as
            ' part of the SQL text.
            sql = "DELETE FROM usuarios WHERE id = @id;"

            com = New MySql.Data.MySqlClient.MySqlCommand()

            com.CommandText = sql
            com.Parameters.AddWithValue("@id", cod.Text)
            com.CommandType = CommandType.Text
            com.Connection = Form1.DBCon
            ' The command runs on Form1's shared connection. Closing before Open lets Open succeed
            ' even when another handler left the connection open.
            Form1.DBCon.Close()
            Form1.DBCon.Open()
            com.ExecuteNonQuery()

            ' The table row is removed before NSDK_DelUser runs. If CInt fails on cod.Text or the
            ' NSDK call throws, the database row is already gone and the remaining steps are
            ' skipped.
            NSDK.NSDK_DelUser(CInt(cod.Text))
            Form1.cmdSaveDB_Click()
            MsgBox("Eliminado")
            ' Relocks the controls into the same read-only state that guar_Click leaves.
            nombre.Enabled = False


            telefono.Enabled = False
            apellidos.Enabled = False


            seccion.Enabled = False


            email.Enabled = False
            falta.Enabled = False


            ANACIMIENTO.Enabled = False
            CARGO.Enabled = False
            INFOEXTRA.Enabled = False
            departamento.Enabled = False
            horario.Enabled = False
            Activo.Enabled = False


            modi.Enabled = True


            guar.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False


            ' showgrid on Form1 is called last, after both the table and the NSDK record have been
            ' changed.
            Form1.showgrid()


        Else
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Exporting is handled on Form1, which receives this form's grid as its argument.
        Form1.Exportar(DataGrid1)
    End Sub

    ''' <summary>
    ''' Loads the clicked row's user into the detail controls. The same body is repeated in the
    ''' CellContentClick, CellContentDoubleClick and CellDoubleClick handlers, so any change to the
    ''' loading logic must be copied to all four.
    ''' </summary>
    Private Sub DataGrid1_CellClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        Dim estaactivo, esadmin As Integer
        ' A negative RowIndex comes from a header click. Returning here keeps Rows.Item from being
        ' called with -1.
        If e.RowIndex < 0 Then

            Exit Sub
        End If
        ' Column 0 of the grid is read as the user's ID, so the grid must keep the ID as its first
        ' column.
        Dim selectedValue = Me.DataGrid1.Rows.Item(e.RowIndex).Cells(0).Value

        ' Every field is reset before the query, so values from the previous user do not remain
        ' when a later read fails part-way.
        cod.Text = ""
        nombre.Text = ""
        apellidos.Text = ""

        telefono.Text = ""
        email.Text = ""
        falta.Text = ""

        CARGO.Text = ""
        ANACIMIENTO.Text = ""
        INFOEXTRA.Text = ""
        ' Setting SelectedIndex to 0 needs each combo to hold at least one item; on an empty list
        ' this assignment throws.
        horario.SelectedIndex = 0
        departamento.SelectedIndex = 0
        seccion.SelectedIndex = 0
        u_sim.Text = ""
        p_sim.Text = ""
        min_max.Text = ""
        CheckBox2.Checked = False

        Activo.Checked = False

        ' The connection is closed before reopening because another caller may have left it open.
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader
        Dim Command As MySql.Data.MySqlClient.MySqlCommand
        Command = New MySql.Data.MySqlClient.MySqlCommand()

        Command.Connection = Form1.DBCon
        Command.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
        ' Str formats a non-negative number with a leading space, so ID 12 becomes " 12", and that
        ' string is sent as the parameter value.
        Command.Parameters.AddWithValue("@id", Str(selectedValue))
        Command.CommandType = CommandType.Text
        dr = Command.ExecuteReader()
        ' ID is expected to match one row. The first row read fills the fields and the loop ends
        ' at once.
        While dr.Read()
            cod.Text = dr("id")
            nombre.Text = dr("nombre")
            ' A missing APELLIDOS column or a null surname throws on conversion to String. The
            ' empty Catch leaves apellidos blank and loading continues.
            Try
                apellidos.Text = dr("APELLIDOS")
            Catch
            End Try
            ' Fields outside a Try must be present and non-null. A null here throws out of the
            ' handler, and the later fields stay cleared.
            telefono.Text = dr("telefono")
            email.Text = dr("email")
            falta.Text = dr("fechaalta")
            CARGO.Text = dr("CARGO")
            ANACIMIENTO.Text = dr("ANACIMIENTO")
            INFOEXTRA.Text = dr("INFOEXTRA")
            ' u_sim and p_sim share one Try. If usu_simpel fails, p_sim is not set either and both
            ' stay empty.
            Try
                u_sim.Text = dr("usu_simpel")
                p_sim.Text = dr("pass_simpel")
            Catch
            End Try

            ' administrador is converted to Integer. Only 1 ticks CheckBox2; any other number
            ' leaves it clear.
            esadmin = dr("administrador")
            Try
                min_max.Text = dr("min_max")
            Catch
            End Try
            ' Schedule, department and section are stored as list positions; a value outside a
            ' list leaves the rest at the positions set above.
            Try
                horario.SelectedIndex = dr("horario")
                departamento.SelectedIndex = dr("departamento")
                seccion.SelectedIndex = dr("seccion")
            Catch
            End Try
            If esadmin = 1 Then
                CheckBox2.Checked = True

            Else
                CheckBox2.Checked = False

            End If

            ' activo follows the same rule: 1 ticks Activo, while for example 0 or 2 leave it
            ' unchecked.
            estaactivo = dr("activo")

            If estaactivo = 1 Then
                Activo.Checked = True

            Else
                Activo.Checked = False

            End If

            Exit While
        End While
        ' When no row matched, every field stays cleared.
        Form1.DBCon.Close()
    End Sub

    ''' <summary>
    ''' Same load as DataGrid1_CellClick1, bound to CellContentClick. A click on cell content raises
    ''' both this event and CellClick, so each handler runs its own query.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick
        Dim estaactivo, esadmin As Integer
        If e.RowIndex < 0 Then

            Exit Sub
        End If
        Dim selectedValue = Me.DataGrid1.Rows.Item(e.RowIndex).Cells(0).Value

        cod.Text = ""
        nombre.Text = ""
        apellidos.Text = ""
        telefono.Text = ""
        email.Text = ""
        falta.Text = ""
        CARGO.Text = ""
        ANACIMIENTO.Text = ""
        INFOEXTRA.Text = ""
        horario.SelectedIndex = 0
        departamento.SelectedIndex = 0
        seccion.SelectedIndex = 0
        u_sim.Text = ""
        p_sim.Text = ""
        min_max.Text = ""
        CheckBox2.Checked = False
        Activo.Checked = False

        ' Close is skipped when DBCon is Nothing, but Open right after still needs an instance, so
        ' Form1 must have created it beforehand.
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader
        Dim Command As MySql.Data.MySqlClient.MySqlCommand
        Command = New MySql.Data.MySqlClient.MySqlCommand()

        Command.Connection = Form1.DBCon
        Command.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
        Command.Parameters.AddWithValue("@id", Str(selectedValue))
        Command.CommandType = CommandType.Text
        dr = Command.ExecuteReader()
        While dr.Read()

            cod.Text = dr("id")
            nombre.Text = dr("nombre")
            Try
                apellidos.Text = dr("APELLIDOS")
            Catch
            End Try
            telefono.Text = dr("telefono")
            email.Text = dr("email")
            falta.Text = dr("fechaalta")
            CARGO.Text = dr("CARGO")
            ANACIMIENTO.Text = dr("ANACIMIENTO")
            INFOEXTRA.Text = dr("INFOEXTRA")
            Try
                u_sim.Text = dr("usu_simpel")
                p_sim.Text = dr("pass_simpel")
            Catch
            End Try
            ' esadmin is read outside any Try. A null administrador stops the load before min_max
            ' and the list positions are set.
            esadmin = dr("administrador")
            Try
                min_max.Text = dr("min_max")
            Catch
            End Try
            ' Schedule, department and section are stored as list positions; a value outside a
            ' list leaves the rest at the positions set above.
            Try
                horario.SelectedIndex = dr("horario")
                departamento.SelectedIndex = dr("departamento")
                seccion.SelectedIndex = dr("seccion")
            Catch
            End Try
            If esadmin = 1 Then
                CheckBox2.Checked = True

            Else
                CheckBox2.Checked = False

            End If

            estaactivo = dr("activo")

            If estaactivo = 1 Then
                Activo.Checked = True

            Else
                Activo.Checked = False

            End If

            Exit While
        End While
        ' On a normal exit the connection is closed whether or not a row was read, so the next
        ' handler starts from a closed connection.
        Form1.DBCon.Close()
    End Sub

    ''' <summary>
    ''' Same load again, bound to CellContentDoubleClick. A double click also raises the
    ''' single-click events first, so several of these handlers query the same ID in turn.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentDoubleClick
        Dim estaactivo, esadmin As Integer
        If e.RowIndex < 0 Then

            Exit Sub
        End If
        Dim selectedValue = Me.DataGrid1.Rows.Item(e.RowIndex).Cells(0).Value

        cod.Text = ""
        nombre.Text = ""
        apellidos.Text = ""
        telefono.Text = ""
        email.Text = ""
        falta.Text = ""
        CARGO.Text = ""
        ANACIMIENTO.Text = ""
        INFOEXTRA.Text = ""
        horario.SelectedIndex = 0
        departamento.SelectedIndex = 0
        seccion.SelectedIndex = 0
        u_sim.Text = ""
        p_sim.Text = ""
        min_max.Text = ""
        CheckBox2.Checked = False
        Activo.Checked = False

        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader
        Dim Command As MySql.Data.MySqlClient.MySqlCommand
        Command = New MySql.Data.MySqlClient.MySqlCommand()

        Command.Connection = Form1.DBCon
        Command.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
        Command.Parameters.AddWithValue("@id", Str(selectedValue))
        Command.CommandType = CommandType.Text
        dr = Command.ExecuteReader()
        While dr.Read()

            ' cod.Text is filled from the row's id column; save, delete and enroll later read the
            ' ID from there.
            cod.Text = dr("id")
            nombre.Text = dr("nombre")
            Try
                apellidos.Text = dr("APELLIDOS")
            Catch
            End Try
            telefono.Text = dr("telefono")
            email.Text = dr("email")
            falta.Text = dr("fechaalta")
            CARGO.Text = dr("CARGO")
            ANACIMIENTO.Text = dr("ANACIMIENTO")
            INFOEXTRA.Text = dr("INFOEXTRA")
            Try
                u_sim.Text = dr("usu_simpel")
                p_sim.Text = dr("pass_simpel")
            Catch
            End Try
            esadmin = dr("administrador")
            Try
                min_max.Text = dr("min_max")
            Catch
            End Try
            ' Schedule, department and section are stored as list positions; a value outside a
            ' list leaves the rest at the positions set above.
            Try
                horario.SelectedIndex = dr("horario")
                departamento.SelectedIndex = dr("departamento")
                seccion.SelectedIndex = dr("seccion")
            Catch
            End Try
            If esadmin = 1 Then
                CheckBox2.Checked = True

            Else
                CheckBox2.Checked = False

            End If

            estaactivo = dr("activo")

            If estaactivo = 1 Then
                Activo.Checked = True

            Else
                Activo.Checked = False

            End If
            Exit While
        End While
        Form1.DBCon.Close()
    End Sub

    ''' <summary>
    ''' Fourth copy of the load, bound to CellDoubleClick, with the same clearing, query and
    ''' per-field Try rules.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick
        Dim estaactivo, esadmin As Integer
        If e.RowIndex < 0 Then

            Exit Sub
        End If
        Dim selectedValue = Me.DataGrid1.Rows.Item(e.RowIndex).Cells(0).Value

        cod.Text = ""
        nombre.Text = ""
        apellidos.Text = ""
        telefono.Text = ""
        email.Text = ""
        falta.Text = ""
        CARGO.Text = ""
        ANACIMIENTO.Text = ""
        INFOEXTRA.Text = ""
        ' Combos return to position 0 here, so a record whose stored positions fail to apply shows
        ' the first entry of each list.
        horario.SelectedIndex = 0
        departamento.SelectedIndex = 0
        seccion.SelectedIndex = 0
        u_sim.Text = ""
        p_sim.Text = ""
        min_max.Text = ""
        CheckBox2.Checked = False
        Activo.Checked = False

        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader
        Dim Command As MySql.Data.MySqlClient.MySqlCommand
        Command = New MySql.Data.MySqlClient.MySqlCommand()

        Command.Connection = Form1.DBCon
        Command.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
        Command.Parameters.AddWithValue("@id", Str(selectedValue))
        Command.CommandType = CommandType.Text
        dr = Command.ExecuteReader()
        While dr.Read()

            cod.Text = dr("id")
            nombre.Text = dr("nombre")
            Try
                apellidos.Text = dr("APELLIDOS")
            Catch
            End Try
            telefono.Text = dr("telefono")
            email.Text = dr("email")
            falta.Text = dr("fechaalta")
            CARGO.Text = dr("CARGO")
            ANACIMIENTO.Text = dr("ANACIMIENTO")
            INFOEXTRA.Text = dr("INFOEXTRA")
            Try
                u_sim.Text = dr("usu_simpel")
                p_sim.Text = dr("pass_simpel")
            Catch
            End Try
            esadmin = dr("administrador")
            Try
                min_max.Text = dr("min_max")
            Catch
            End Try
            ' Schedule, department and section are stored as list positions; a value outside a
            ' list leaves the rest at the positions set above.
            Try
                horario.SelectedIndex = dr("horario")
                departamento.SelectedIndex = dr("departamento")
                seccion.SelectedIndex = dr("seccion")
            Catch
            End Try
            If esadmin = 1 Then
                CheckBox2.Checked = True

            Else
                CheckBox2.Checked = False

            End If


            ' activo, like administrador, sits outside any Try. A null there stops the handler
            ' after the earlier fields are already filled.
            estaactivo = dr("activo")

            If estaactivo = 1 Then
                Activo.Checked = True

            Else
                Activo.Checked = False

            End If

            Exit While
        End While
        ' The connection is closed only when the read completes without an exception. The other
        ' handlers close it again before their own Open in any case.
        Form1.DBCon.Close()
    End Sub

End Class
