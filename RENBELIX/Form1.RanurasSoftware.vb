' Loads the settings of sixteen numbered software slots from the MySQL table confisoftware and
' shows them on the form. recuperar_confiterminales queries one row per id from 1 to 16. It copies
' the columns nombre, ruta, nombre_proceso, min_max and soft_simpel into that slot's soft, rut,
' np, tp and ss controls. A slot with a non-empty name is shown and its timer enabled, while an
' empty name hides the slot's name control and disables its timer. The shared DBCon connection is
' opened and closed once per id, so it must already exist with a usable connection string before
' the call.
Imports MySql.Data.MySqlClient


Imports System.Data.SqlClient

Imports System.Web

Imports System.Security
Imports System.Security.Cryptography
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs sixteen separate queries instead of one, each on a freshly opened connection, and fills
    ''' the controls slot by slot. An exception outside the Try blocks, such as a failing Open,
    ''' leaves the method at once, so the slots after the failing one keep their previous contents.
    ''' </summary>
    Public Sub recuperar_confiterminales()
        ' i is both the row id sent to the database and the slot number chosen in the Select Case
        ' below, so id 1 feeds the controls ending in 1 and id 16 feeds those ending in 16.
        For i = 1 To 16
            Dim comando As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand()
            ' DBCon is closed if present and then opened, so each pass starts from a closed
            ' connection. DBCon has to be an existing object here, because Open is called on it
            ' whatever the Nothing check found.
            If (Not DBCon Is Nothing) Then
                DBCon.Close()
            End If
            ' Open is not inside a Try, so an unreachable server or bad connection string raises
            ' out of this method to its caller.
            DBCon.Open()
            comando.Connection = DBCon
            ' The id is bound through the @id parameter, not concatenated into the query text, and
            ' it is sent as the string form of i, for example "7" on the seventh pass.
            comando.CommandText = "SELECT * FROM confisoftware where id = @id;"
            comando.Parameters.AddWithValue("@id", CStr(i))
            comando.CommandType = CommandType.Text
            Dim Resultado As System.Data.IDataReader
            ' A failing query shows a bare "Error" box and ends the whole loop. If id 5 fails,
            ' slots 5 to 16 are not loaded and keep what they showed before.
            Try
                Resultado = comando.ExecuteReader()
            Catch
                MsgBox("Error")
                Exit For

            End Try
            ' If no row matches the id, the While body never runs and the slot's controls and
            ' timer are left as they were, not hidden. If several rows matched, each would
            ' overwrite the same controls and the last one read would win.
            While (Resultado.Read())
                Select Case i
                    Case 1
                        ' The name decides the branch below: an empty nombre turns the slot off,
                        ' any other value turns it on and fills the remaining fields.
                        soft1.Text = Resultado.Item("nombre")
                        If Not (soft1.Text = "") Then
                            ' Stored paths use '=' for a backslash and '|' for a forward slash,
                            ' and are turned back here. For example "C:=Juegos=app.exe" becomes
                            ' "C:\Juegos\app.exe". Neither replacement produces the other's
                            ' character, so the order of the two calls does not change the result.
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            ' rut1 receives the decoded path, so code that reads rut1.Text sees
                            ' real separators rather than the stored '=' and '|' forms.
                            rut1.Text = r
                            ' Reading nombre_proceso and min_max shares one Try. If the second
                            ' read fails, np1 has already been set while tp1 and ss1 keep older
                            ' values, and the " 1 -" message shows the full exception text.
                            Try


                                np1.Text = Resultado.Item("nombre_proceso")
                                ' min_max is copied into tp1 as text with no check on its value
                                ' here.
                                tp1.Text = Resultado.Item("min_max")

                                ' soft_simpel has its own inner Try, so a failure there skips
                                ' nothing already set. Only slot 1 reports that failure, with a "
                                ' 2 -" prefix.
                                Try
                                    ss1.Text = Resultado.Item("soft_simpel")
                                Catch es As Exception
                                    MsgBox(" 2 -" & es.ToString)


                                End Try

                            Catch ba As Exception
                                MsgBox(" 1 -" & ba.ToString)

                            End Try


                            ' These lines sit after both Try blocks, so the slot is shown and its
                            ' timer started even when reading the process name, min_max or
                            ' soft_simpel failed.
                            soft1.Visible = True
                            ' Each slot drives its own timer: slot 1 uses Timer5, while slots 2 to
                            ' 16 use Timer8 to Timer22.
                            Timer5.Enabled = True
                            ' tp1 is made visible here, but the Else branch below hides only
                            ' soft1, so a tp control shown earlier stays visible after its slot's
                            ' name becomes empty.
                            tp1.Visible = True
                        Else
                            ' An empty name disables the slot's timer, and it stays off until a
                            ' later load finds a non-empty name for that id.
                            soft1.Visible = False
                            Timer5.Enabled = False
                        End If
                    ' Slots 2 to 16 repeat slot 1, except that a failure to read soft_simpel is
                    ' swallowed without any message.
                    Case 2
                        soft2.Text = Resultado.Item("nombre")
                        If Not (soft2.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut2.Text = r
                            Try
                                np2.Text = Resultado.Item("nombre_proceso")
                                tp2.Text = Resultado.Item("min_max")

                                Try
                                    ss2.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception
                                MsgBox(" 1 -" & ex.ToString)
                            End Try


                            soft2.Visible = True
                            ' From slot 2 onward the timer number is the slot number plus six.
                            ' Here 2 + 6 gives Timer8, and the same rule gives Timer15 for slot 9.
                            Timer8.Enabled = True
                            tp2.Visible = True
                        Else
                            soft2.Visible = False
                            Timer8.Enabled = False
                        End If
                    Case 3
                        soft3.Text = Resultado.Item("nombre")
                        If Not (soft3.Text = "") Then

                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut3.Text = r
                            Try


                                np3.Text = Resultado.Item("nombre_proceso")
                                tp3.Text = Resultado.Item("min_max")

                                Try
                                    ss3.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try

                            Catch es As Exception
                                MsgBox(" 1 -" & es.ToString)
                            End Try


                            soft3.Visible = True
                            ' Slot 3 uses Timer9, following the slot number plus six rule.
                            Timer9.Enabled = True
                            tp3.Visible = True
                        Else
                            soft3.Visible = False
                            Timer9.Enabled = False
                        End If
                    Case 4
                        soft4.Text = Resultado.Item("nombre")
                        If Not (soft4.Text = "") Then

                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut4.Text = r
                            Try


                                np4.Text = Resultado.Item("nombre_proceso")
                                tp4.Text = Resultado.Item("min_max")

                                Try
                                    ss4.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try


                            Catch ess As Exception
                                MsgBox(" 1 -" & ess.ToString)
                            End Try


                            soft4.Visible = True
                            ' Slot 4 uses Timer10 (4 + 6).
                            Timer10.Enabled = True
                            tp4.Visible = True
                        Else
                            soft4.Visible = False
                            Timer10.Enabled = False
                        End If
                    Case 5
                        soft5.Text = Resultado.Item("nombre")
                        If Not (soft5.Text = "") Then

                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")


                            rut5.Text = r
                            Try


                                np5.Text = Resultado.Item("nombre_proceso")
                                tp5.Text = Resultado.Item("min_max")

                                Try
                                    ss5.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try

                            Catch exoo As Exception
                                MsgBox(" 1 -" & exoo.ToString)
                            End Try


                            soft5.Visible = True
                            Timer11.Enabled = True
                            tp5.Visible = True
                        Else
                            soft5.Visible = False
                            Timer11.Enabled = False
                        End If
                    Case 6
                        soft6.Text = Resultado.Item("nombre")
                        If Not (soft6.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")


                            rut6.Text = r
                            Try


                                np6.Text = Resultado.Item("nombre_proceso")
                                tp6.Text = Resultado.Item("min_max")

                                Try
                                    ss6.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try


                            Catch exe As Exception
                                MsgBox(" 1 -" & exe.ToString)
                            End Try


                            soft6.Visible = True
                            ' Slot 6 uses Timer12 (6 + 6).
                            Timer12.Enabled = True
                            tp6.Visible = True
                        Else
                            soft6.Visible = False
                            Timer12.Enabled = False
                        End If
                    Case 7
                        soft7.Text = Resultado.Item("nombre")
                        If Not (soft7.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut7.Text = r
                            Try
                                np7.Text = Resultado.Item("nombre_proceso")
                                tp7.Text = Resultado.Item("min_max")

                                Try
                                    ss7.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try

                            Catch exo As Exception
                                MsgBox(" 1 -" & exo.ToString)
                            End Try


                            soft7.Visible = True
                            Timer13.Enabled = True
                            tp7.Visible = True
                        Else
                            soft7.Visible = False
                            Timer13.Enabled = False
                        End If
                    Case 8
                        soft8.Text = Resultado.Item("nombre")
                        If Not (soft8.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut8.Text = r
                            Try
                                np8.Text = Resultado.Item("nombre_proceso")
                                tp8.Text = Resultado.Item("min_max")

                                Try
                                    ss8.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try
                            Catch ezi As Exception
                                MsgBox(" 1 -" & ezi.ToString)
                            End Try


                            soft8.Visible = True
                            Timer14.Enabled = True
                            tp8.Visible = True
                        Else
                            soft8.Visible = False
                            Timer14.Enabled = False
                        End If
                    Case 9
                        soft9.Text = Resultado.Item("nombre")
                        If Not (soft9.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut9.Text = r
                            Try
                                np9.Text = Resultado.Item("nombre_proceso")
                                tp9.Text = Resultado.Item("min_max")

                                Try
                                    ss9.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try

                            Catch exo As Exception
                                MsgBox(" 1 -" & exo.ToString)
                            End Try


                            soft9.Visible = True
                            ' Slot 9 uses Timer15 (9 + 6).
                            Timer15.Enabled = True
                            tp9.Visible = True
                        Else
                            soft9.Visible = False
                            Timer15.Enabled = False
                        End If
                    Case 10
                        soft10.Text = Resultado.Item("nombre")
                        If Not (soft10.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut10.Text = r
                            Try
                                np10.Text = Resultado.Item("nombre_proceso")
                                tp10.Text = Resultado.Item("min_max")

                                Try
                                    ss10.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try

                            Catch exi As Exception
                                MsgBox(" 1 -" & exi.ToString)
                            End Try


                            soft10.Visible = True
                            Timer16.Enabled = True
                            tp10.Visible = True
                        Else
                            soft10.Visible = False
                            Timer16.Enabled = False
                        End If
                    Case 11
                        soft11.Text = Resultado.Item("nombre")
                        If Not (soft11.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut11.Text = r
                            Try
                                np11.Text = Resultado.Item("nombre_proceso")
                                tp11.Text = Resultado.Item("min_max")

                                Try
                                    ss11.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try


                            Catch oem As Exception
                                MsgBox(" 1 -" & oem.ToString)
                            End Try


                            soft11.Visible = True
                            Timer17.Enabled = True
                            tp11.Visible = True
                        Else
                            soft11.Visible = False
                            Timer17.Enabled = False
                        End If
                    Case 12
                        soft12.Text = Resultado.Item("nombre")
                        If Not (soft12.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut12.Text = r
                            Try
                                np12.Text = Resultado.Item("nombre_proceso")
                                tp12.Text = Resultado.Item("min_max")

                                Try
                                    ss12.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try


                            Catch exoo As Exception
                                MsgBox(" 1 -" & exoo.ToString)
                            End Try


                            soft12.Visible = True
                            ' Slot 12 uses Timer18 (12 + 6).
                            Timer18.Enabled = True
                            tp12.Visible = True
                        Else
                            soft12.Visible = False
                            Timer18.Enabled = False
                        End If
                    Case 13
                        soft13.Text = Resultado.Item("nombre")
                        If Not (soft13.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut13.Text = r
                            Try
                                np13.Text = Resultado.Item("nombre_proceso")
                                tp13.Text = Resultado.Item("min_max")

                                Try
                                    ss13.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try

                            Catch exit_ As Exception
                                MsgBox(" 1 -" & exit_.ToString)
                            End Try


                            soft13.Visible = True
                            Timer19.Enabled = True
                            tp13.Visible = True
                        Else
                            soft13.Visible = False
                            Timer19.Enabled = False
                        End If
                    Case 14
                        soft14.Text = Resultado.Item("nombre")
                        If Not (soft14.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut14.Text = r
                            Try
                                np14.Text = Resultado.Item("nombre_proceso")
                                tp14.Text = Resultado.Item("min_max")

                                Try
                                    ss14.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try


                            Catch exit_ As Exception
                                MsgBox(" 1 -" & exit_.ToString)
                            End Try


                            soft14.Visible = True
                            Timer20.Enabled = True
                            tp14.Visible = True
                        Else
                            soft14.Visible = False
                            Timer20.Enabled = False
                        End If
                    Case 15
                        soft15.Text = Resultado.Item("nombre")
                        If Not (soft15.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut15.Text = r
                            Try
                                np15.Text = Resultado.Item("nombre_proceso")
                                tp15.Text = Resultado.Item("min_max")

                                Try
                                    ss15.Text = Resultado.Item("soft_simpel")

                                Catch

                                End Try

                            Catch exit_ As Exception
                                MsgBox(" 1 -" & exit_.ToString)
                            End Try


                            soft15.Visible = True
                            ' Slot 15 uses Timer21 (15 + 6).
                            Timer21.Enabled = True
                            tp15.Visible = True
                        Else
                            soft15.Visible = False
                            Timer21.Enabled = False
                        End If
                    Case 16
                        soft16.Text = Resultado.Item("nombre")
                        If Not (soft16.Text = "") Then
                            Dim r As String = Resultado.Item("ruta")
                            r = Replace(r, "=", "\")
                            r = Replace(r, "|", "/")

                            rut16.Text = r
                            Try
                                np16.Text = Resultado.Item("nombre_proceso")
                                tp16.Text = Resultado.Item("min_max")

                                Try
                                    ss16.Text = Resultado.Item("soft_simpel")
                                Catch

                                End Try

                            Catch exit_ As Exception
                                MsgBox(" 1 -" & exit_.ToString)
                            End Try


                            soft16.Visible = True
                            ' Slot 16 ends the sequence with Timer22 (16 + 6), the highest timer
                            ' this method touches.
                            Timer22.Enabled = True
                            tp16.Visible = True
                        Else
                            soft16.Visible = False
                            Timer22.Enabled = False
                        End If
                End Select

            End While
            ' The reader is closed and released before the connection is closed, so the next pass
            ' opens DBCon with no reader still attached to it.
            Resultado.Close()
            Resultado = Nothing
            ' Together with the Close at the top of the loop, this leaves DBCon closed when the
            ' method ends after all sixteen ids load without error.
            DBCon.Close()
        Next


    End Sub
End Class
