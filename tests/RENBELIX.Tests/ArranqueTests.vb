Imports RENBELIX
Imports System.Text.RegularExpressions

<Collection("Programa")>
Public Class ArranqueTests
    Private ReadOnly arranque As Arranque

    Public Sub New(ByVal a As Arranque)
        arranque = a
    End Sub

    <Fact>
    Public Sub RegistroCalculaMaquinaYSerieDelDisco()
        Dim maquina As String = "", serie As String = ""
        EnUI(Sub()
                 Dim f = Global.RENBELIX.My.MyProject.Forms
                 f.registro.Show()
                 maquina = f.registro.nmaquina.Text
                 serie = f.registro.Label9.Text
                 f.registro.Hide()
                 f.Form1.Show()
             End Sub)
        Assert.Matches("^\d+(-\d+){7}$", maquina)
        Assert.Matches("^RENBELIX(-[0-9A-F]+){4}$", serie)
    End Sub

    <Fact>
    Public Sub PrimerArranqueCreaLaBaseYReiniciaPorElStandIn()
        Assert.NotEqual(SinEnd, arranque.SalidaPrimerArranque)
        Assert.Contains("shutdown.exe -r -f -t 00", File.ReadAllText(Path.Combine(arranque.Carpeta, "stub-calls.log")))
        Assert.True(File.Exists(Path.Combine(arranque.Carpeta, "c:\infoRENBELIX\configuracion\pass.dp")))
        ' the settings CrearBD set are saved before its End
        Dim ajustes = Directory.GetFiles(Path.Combine(arranque.Carpeta, ".local"), "user.config", SearchOption.AllDirectories).Single()
        Assert.Contains("<value>" & ClaveBD & "</value>", File.ReadAllText(ajustes))
        Assert.Equal(1, Consulta("SELECT 1 FROM information_schema.schemata WHERE schema_name = 'renbelix'").Rows.Count)
    End Sub

    <Fact>
    Public Sub SegundoArranqueConectaYMuestraLaVersion()
        Dim estado As String = ""
        EnUI(Sub() estado = Global.RENBELIX.My.MyProject.Forms.Form1.checkbd.Text)
        Assert.Equal("Base Datos version 1.18 - Ok", estado)
    End Sub

End Class
