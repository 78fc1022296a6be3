''' <summary>
''' Manages department records through two paths that call into Form1 and share its DBCon
''' connection. Button1 adds a new department through Form1.nuevodepartamento. Double-clicking a
''' grid row loads that department into the edit fields and enables guardep, which then saves
''' through Form1.guardardepartamento. Both save paths refuse an empty description. The warning
''' language follows Form1.idioma: 0 gives Spanish, 1 gives English, and any other value shows no
''' message.
''' </summary>
Public Class departamentos

    Private Sub descdepartamento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles descdepartamento.TextChanged

    End Sub

    Private Sub coddepartamento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coddepartamento.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If descdepartamento.Text = "" Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Introduzca Descripdion del Departamento, por favor")
                Case 1
                    MsgBox("Please, Insert Department Description")
            End Select
        Else
            ' Once the department is added, both input boxes are cleared, including the code, so
            ' the form is ready for the next entry.
            Form1.nuevodepartamento()
            coddepartamento.Text = ""
            descdepartamento.Text = ""
        End If
    End Sub

    Private Sub DataGrid2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellContentClick

    End Sub

    Private Sub DataGrid2_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellContentDoubleClick
        ' Column 0 of the clicked row holds the ID used as the lookup key.
        ' The column header row (-1) and the empty new row at the bottom hold no record.
        If e.RowIndex < 0 OrElse DataGrid2.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim ID As Object = DataGrid2.Rows(e.RowIndex).Cells(0).Value

        ' Closing first lets the Open call below start from a closed state, even if a previous
        ' handler left the connection open.
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If
        Form1.DBCon.Open()
        Dim DBCmd As New MySql.Data.MySqlClient.MySqlCommand

        DBCmd.Connection = Form1.DBCon
        DBCmd.CommandText = "SELECT * FROM `departamentos` WHERE `ID`=@id;"
        DBCmd.Parameters.AddWithValue("@id", Str(ID))
        DBCmd.CommandType = CommandType.Text
        Dim MyReader As IDataReader

        Try
            MyReader = DBCmd.ExecuteReader()
            ' Each row read overwrites the edit fields, so the last row wins. If no row matches,
            ' the fields keep their old values and guardep keeps its previous state.
            While MyReader.Read()
                Try
                    coddepartamenton.Text = MyReader.Item("ID")
                    descdepartamenton.Text = MyReader.Item("descripcion")
                    guardep.Enabled = True

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Form1.DBCon.Close()
                    Exit Sub
                End Try
            End While
        Catch
            MsgBox("Error " & Err.Description)
        End Try

        Form1.DBCon.Close()
    End Sub

    Private Sub guardep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guardep.Click
        If descdepartamenton.Text = "" Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Introduzca Descripdion del Departamento, por favor")
                Case 1
                    MsgBox("Please, Insert Department Description")
            End Select
        Else
            Form1.guardardepartamento()

        End If
    End Sub

    Private Sub departamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
