' Manages sections that belong to departments, using a database connection and helpers shared on
' Form1. To add a section, the user picks a department and types a description, and
' Form1.nuevaseccion stores it. Double-clicking a grid row loads that record into a second set of
' edit controls, and guarsec then saves the changes through Form1.guardardseccion. Every message
' chooses Spanish or English from Form1.idioma.
Imports MySql.Data.MySqlClient
Public Class secciones


    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub depsec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles depsec.KeyPress
        ' Replacing the typed key with Chr(0) discards it, so the department can only be changed
        ' by choosing an item from the list.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub depsec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles depsec.SelectedIndexChanged
        Form1.showgrid3()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Index 0 counts as no department chosen. Any idioma value other than 0 or 1 shows no
        ' message at all.
        If depsec.SelectedIndex = 0 Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Seleccione Departamento, por favor")
                Case 1
                    MsgBox("Please, Select Department")
            End Select
        ElseIf descseccion.Text = "" Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Introduzca Descripccion de la Seccion, por favor")
                Case 1
                    MsgBox("Please, Insert the Section Description")
            End Select
        Else
            ' The inputs are cleared only after the insert call returns. Then the grid is reloaded
            ' and ultid3 runs.
            Form1.nuevaseccion()
            codseccion.Text = ""
            descseccion.Text = ""
            Form1.showgrid3()
            Form1.ultid3()
        End If
    End Sub

    Private Sub DataGrid3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentClick

    End Sub

    Private Sub DataGrid3_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentDoubleClick
        Dim ID As Object
        ' The column header row (-1) and the empty new row at the bottom hold no record.
        If e.RowIndex < 0 OrElse DataGrid3.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ID = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        ' Closing first prevents an error from opening a connection that is already open.
        If Form1.DBCon Is Nothing = False Then Form1.DBCon.Close()
        Form1.DBCon.Open()
        Dim DBCmd As New MySqlCommand
        DBCmd.Connection = Form1.DBCon
        DBCmd.CommandText = "SELECT * FROM `secciones` WHERE `ID`=@id;"
        DBCmd.Parameters.AddWithValue("@id", Str(ID))

        DBCmd.CommandType = CommandType.Text
        Dim DBReader As IDataReader
        Try
            DBReader = DBCmd.ExecuteReader
            While DBReader.Read

                Try

                    codseccionn.Text = DBReader("ID")
                    ' The stored department number is used directly as the list index, so the
                    ' items in depsecn must follow the same numbering. Val gives 0 for text that
                    ' is not a number.
                    depsecn.SelectedIndex = Val(DBReader("ndepartamento"))
                    descseccionn.Text = DBReader("seccion")
                    ' Saving stays disabled until a record has been loaded.
                    guarsec.Enabled = True

                Catch ex As Exception
                    ' A failure while reading a row closes the shared connection and stops at that
                    ' row.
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


    Private Sub depsecn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles depsecn.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub depsecn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles depsecn.SelectedIndexChanged

    End Sub


    Private Sub guarsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guarsec.Click
        ' Unlike the add path, only the description is checked here.
        If descseccionn.Text = "" Then
            Select Case Form1.idioma
                Case 0
                    MsgBox("Introduzca Descripccion de la Seccion, por favor")
                Case 1
                    MsgBox("Please, Insert the Section Description")
            End Select
        Else
            Form1.guardardseccion()
            Form1.showgrid3()
        End If

    End Sub

    Private Sub secciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
