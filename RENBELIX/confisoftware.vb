' Loads, edits and adds rows of the MySQL table `confisoftware` through the shared connection
' Form1.DBCon and helper methods on the default Form1 instance. Clicking a grid row reads that row
' by the ID in its first column into the edit fields and enables the save button guardep. The add
' and save buttons check that two text fields are filled in, call Form1 to write the data, then
' call Form1.recuperar_confiterminales. The browse buttons put a chosen executable path into a
' text box, and a code value above 16 in coddepartamento disables adding.
Imports MySql.Data.MySqlClient
Public Class confisoftware

    ''' <summary>
    ''' Close also raises FormClosing, whose handler calls Form1.Show, so Form1 is shown from both
    ''' places.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing a dialog keeps this instance and its field values for the next ShowDialog.
        Me.Close()
        Form1.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Fields are checked in order, so only the first empty one is reported and nothing is
        ' saved.
        If descdepartamento.Text = "" Then
            MsgBox("Introduzca Descripcion del Terminal")
        ElseIf TextBox1.Text = "" Then
            MsgBox("Introduzca la IP del Terminal")
        Else

            Form1.nuevoterminal()
            Form1.recuperar_confiterminales()

            ' The entry fields are cleared only after the Form1 calls above have returned, and
            ' Form1.ultiterm runs after the clearing.
            descdepartamento.Text = ""
            CheckBox1.Checked = False
            TextBox1.Text = ""
            Form1.ultiterm()
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens a fresh use of the shared connection, reads the clicked record and fills the edit
    ''' fields; the other three grid handlers below repeat these steps.
    ''' </summary>
    Private Sub DataGrid2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellClick
        Dim ruta As String
        ' The column header row (-1) and the empty new row at the bottom hold no record.
        If e.RowIndex < 0 OrElse Me.DataGrid2.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' Str turns a non-negative number into text with a leading space, so an ID of 5 is sent as
        ' " 5".
        Dim ID As Object = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
        ' Closing first lets Open below succeed when another handler left the shared connection
        ' open.
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If

        Form1.DBCon.Open()
        Dim DBcomand As New MySqlCommand

        DBcomand.Connection = Form1.DBCon
        DBcomand.CommandText = "SELECT * FROM `confisoftware` WHERE `ID`=@id;"
        DBcomand.Parameters.AddWithValue("@id", Str(ID))
        DBcomand.CommandType = CommandType.Text

        Try


            Dim reader As IDataReader = DBcomand.ExecuteReader()

            ' If no row matches, the fields keep their earlier values and guardep is left as it
            ' was; if several match, each overwrites the fields and the last one wins.
            While reader.Read()

                Try
                    coddepartamenton.Text = reader("ID")
                    ruta = reader("ruta")
                    ' Stored paths use "=" for a backslash and "|" for a slash, so "C:=Prog=a.exe"
                    ' is shown as "C:\Prog\a.exe".
                    ruta = Replace(ruta, "=", "\")
                    ruta = Replace(ruta, "|", "/")

                    TextBox2.Text = ruta
                    descdepartamenton.Text = reader("nombre")

                    ' A failure here, for example a NULL column that cannot become text, is
                    ' ignored so the record still loads; if nombre_proceso fails, min_max is
                    ' skipped too.
                    Try
                        TextBox4.Text = reader("nombre_proceso")
                        TextBox6.Text = reader("min_max")
                    Catch ex As Exception

                    End Try
                    Try
                        ' The stored number becomes a CheckState: 0 unchecked, 1 checked, 2
                        ' indeterminate.
                        CheckBox2.CheckState = reader("soft_simpel")
                    Catch ex As Exception

                    End Try

                    ' Saving becomes possible only after a record has loaded without error.
                    guardep.Enabled = True
                Catch ex As Exception
                    ' A failure in ID, ruta or nombre stops loading: the message is shown, the
                    ' connection is closed and the handler returns.
                    MessageBox.Show(ex.Message)
                    Form1.DBCon.Close()
                    Exit Sub
                End Try

            End While
        Catch
            ' Covers failures of ExecuteReader and Read, which sit outside the inner Try.
            MsgBox("Error " & Err.Description)
        End Try
        ' Leaves the shared connection closed for the next user.
        Form1.DBCon.Close()
    End Sub

    ''' <summary>
    ''' Same loading steps as CellClick; a click on cell content raises both events, so the record
    ''' is read twice.
    ''' </summary>
    Private Sub DataGrid2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellContentClick
        Dim ruta As String
        ' The column header row (-1) and the empty new row at the bottom hold no record.
        If e.RowIndex < 0 OrElse Me.DataGrid2.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim ID As Object = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If

        Form1.DBCon.Open()
        Dim DBcomand As New MySqlCommand

        DBcomand.Connection = Form1.DBCon
        DBcomand.CommandText = "SELECT * FROM `confisoftware` WHERE `ID`=@id;"
        DBcomand.Parameters.AddWithValue("@id", Str(ID))
        DBcomand.CommandType = CommandType.Text
        Try


            Dim reader As IDataReader = DBcomand.ExecuteReader()

            While reader.Read()

                Try
                    coddepartamenton.Text = reader("ID")
                    ruta = reader("ruta")
                    ruta = Replace(ruta, "=", "\")
                    ruta = Replace(ruta, "|", "/")

                    TextBox2.Text = ruta
                    descdepartamenton.Text = reader("nombre")

                    Try
                        TextBox4.Text = reader("nombre_proceso")
                        TextBox6.Text = reader("min_max")
                    Catch ex As Exception

                    End Try
                    Try
                        CheckBox2.CheckState = reader("soft_simpel")
                    Catch ex As Exception

                    End Try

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

    ''' <summary>
    ''' Checks the name box and the path box TextBox2, then passes saving to Form1.guardarterminal.
    ''' </summary>
    Private Sub guardep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guardep.Click
        If descdepartamenton.Text = "" Then
            MsgBox("Introduzca Descripcion del Terminal")
        ElseIf TextBox2.Text = "" Then
            MsgBox("Introduzca la IP del Terminal")
        Else
            Form1.guardarterminal()
            ' CheckBox2 is reset before the list is reloaded, so it no longer shows the saved
            ' record's value.
            CheckBox2.Checked = False
            Form1.recuperar_confiterminales()
            MsgBox("Memorizado")
            Me.Show()

        End If
    End Sub

    Private Sub confiterminal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Val reads the leading number, so "17a" gives 17 and "abc" gives 0. Above 16, adding is
        ' disabled and Label7 is shown; nothing shown here enables it again.
        If Val(coddepartamento.Text) > 16 Then
            Button3.Enabled = False
            Label7.Visible = True
        End If
    End Sub

    Private Sub confisoftware_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the window's close box, so Form1 always reappears.
        Form1.Show()
    End Sub

    Private Sub confisoftware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Same loading steps as CellClick; a double click also raises the single-click events first.
    ''' </summary>
    Private Sub DataGrid2_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellContentDoubleClick
        Dim ruta As String
        ' The column header row (-1) and the empty new row at the bottom hold no record.
        If e.RowIndex < 0 OrElse Me.DataGrid2.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim ID As Object = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If

        Form1.DBCon.Open()
        Dim DBcomand As New MySqlCommand

        DBcomand.Connection = Form1.DBCon
        DBcomand.CommandText = "SELECT * FROM `confisoftware` WHERE `ID`=@id;"
        DBcomand.Parameters.AddWithValue("@id", Str(ID))
        DBcomand.CommandType = CommandType.Text
        Try


            Dim reader As IDataReader = DBcomand.ExecuteReader()

            While reader.Read()

                Try
                    coddepartamenton.Text = reader("ID")
                    ruta = reader("ruta")
                    ruta = Replace(ruta, "=", "\")
                    ruta = Replace(ruta, "|", "/")

                    TextBox2.Text = ruta
                    descdepartamenton.Text = reader("nombre")

                    Try
                        TextBox4.Text = reader("nombre_proceso")
                        TextBox6.Text = reader("min_max")
                    Catch ex As Exception

                    End Try
                    Try
                        CheckBox2.CheckState = reader("soft_simpel")
                    Catch ex As Exception

                    End Try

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

    ''' <summary>
    ''' Same loading steps as CellClick.
    ''' </summary>
    Private Sub DataGrid2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellDoubleClick
        Dim ruta As String
        ' The column header row (-1) and the empty new row at the bottom hold no record.
        If e.RowIndex < 0 OrElse Me.DataGrid2.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim ID As Object = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
        If Form1.DBCon IsNot Nothing Then
            Form1.DBCon.Close()
        End If

        Form1.DBCon.Open()
        Dim DBcomand As New MySqlCommand

        DBcomand.Connection = Form1.DBCon
        DBcomand.CommandText = "SELECT * FROM `confisoftware` WHERE `ID`=@id;"
        DBcomand.Parameters.AddWithValue("@id", Str(ID))
        DBcomand.CommandType = CommandType.Text
        Try


            Dim reader As IDataReader = DBcomand.ExecuteReader()

            While reader.Read()

                Try
                    coddepartamenton.Text = reader("ID")
                    ruta = reader("ruta")
                    ruta = Replace(ruta, "=", "\")
                    ruta = Replace(ruta, "|", "/")

                    TextBox2.Text = ruta
                    descdepartamenton.Text = reader("nombre")

                    Try
                        TextBox4.Text = reader("nombre_proceso")
                        TextBox6.Text = reader("min_max")
                    Catch ex As Exception

                    End Try
                    Try
                        CheckBox2.CheckState = reader("soft_simpel")
                    Catch ex As Exception

                    End Try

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

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each pair is a label and a pattern, so the dialog offers three file types.
        OpenFileDialog1.Filter = "Archivos exe|*.exe|Archivos com|*.com|Archivos bat|*.bat"

        ' A cancelled dialog leaves the box as it was.
        Dim elegido As DialogResult = OpenFileDialog1.ShowDialog()
        Try
            If elegido = DialogResult.OK Then TextBox1.Text = OpenFileDialog1.FileName
        Catch ex As Exception
            MsgBox("No se cargo la imagen")
        End Try
        Me.Refresh()
        Me.Show()
        ' TopMost keeps this form above other windows after the dialog closes.
        Me.TopMost = True

    End Sub

    ''' <summary>
    ''' Fills the path box used by guardep; unlike Button1, it does not change TopMost.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        OpenFileDialog1.Filter = "Archivos exe|*.exe|Archivos com|*.com|Archivos bat|*.bat"

        ' A cancelled dialog leaves the box as it was.
        Dim elegido As DialogResult = OpenFileDialog1.ShowDialog()
        Try
            If elegido = DialogResult.OK Then TextBox2.Text = OpenFileDialog1.FileName
        Catch ex As Exception
            MsgBox("No se cargo la imagen")
        End Try
        Me.Show()
    End Sub

    ''' <summary>
    ''' Same limit as the Activated handler, applied as the text is typed but without showing
    ''' Label7. Typing "20" disables Button3, and changing it back to "5" leaves it disabled.
    ''' </summary>
    Private Sub coddepartamento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coddepartamento.TextChanged
        If Val(coddepartamento.Text) > 16 Then
            Button3.Enabled = False

        End If
    End Sub
End Class
