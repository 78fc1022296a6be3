Imports System.IO

Public Class configuracion

    ''' <summary>
    ''' Stores the identificaciones setting as Form1 stores Hamster2: the CheckState number as
    ''' text in My.Settings and, encrypted, in the .dp file Form1_Load reads back.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.identificaciones = CStr(CInt(CheckBox1.CheckState))
        My.Settings.Save()
        Dim encriptar As New encriptador
        Dim archivo As FileStream
        Dim secconfig As StreamWriter
        Dim in2 As String = ("c:\infoRENBELIX\configuracion\iden.dp")
        If File.Exists(in2) Then
            Try
                File.Delete(in2)
            Catch ex As Exception
            End Try
        End If
        Dim codigoencriptado As String
        codigoencriptado = encriptar.EncriptarCadena(My.Settings.identificaciones)
        archivo = File.Open(in2, FileMode.OpenOrCreate, FileAccess.Write)
        secconfig = New IO.StreamWriter(archivo)

        secconfig.Write(codigoencriptado)
        secconfig.Close()
    End Sub

    ''' <summary>
    ''' Stores the reader setting Hamster2 the same way Form1.CheckBox1_CheckedChanged does.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        My.Settings.Hamster2 = CStr(CInt(CheckBox2.CheckState))
        My.Settings.Save()
        Dim encriptar As New encriptador
        Dim archivo As FileStream
        Dim secconfig As StreamWriter
        Dim in2 As String = ("c:\infoRENBELIX\configuracion\h2.dp")
        If File.Exists(in2) Then
            Try
                File.Delete(in2)
            Catch ex As Exception
            End Try
        End If
        Dim codigoencriptado As String
        codigoencriptado = encriptar.EncriptarCadena(My.Settings.Hamster2)
        archivo = File.Open(in2, FileMode.OpenOrCreate, FileAccess.Write)
        secconfig = New IO.StreamWriter(archivo)

        secconfig.Write(codigoencriptado)
        secconfig.Close()
    End Sub
End Class
