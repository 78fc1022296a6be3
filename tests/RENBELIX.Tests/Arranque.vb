Imports RENBELIX

''' <summary>
''' Scenarios that end the process with End: run in a child process by Programa.EnHijo. Each
''' test file adds its own in a Partial piece.
''' </summary>
Partial Public Class Escenarios

    ''' <summary>First start on a new machine: trial taken, CrearBD creates the database and restarts.</summary>
    Public Shared Sub PrimerArranque()
        AlAbrir("registro", Sub(f)
                                Dim r = DirectCast(f, registro)
                                r.email.Text = "ana@correo.example"
                                r.registradoa.Text = "Tienda Ana"
                                Pulsar(r.Button3)
                            End Sub)
        AlAbrir("CrearBD", Sub(f)
                               Dim c = DirectCast(f, CrearBD)
                               c.serv.Text = "localhost"
                               c.pass.Text = ClaveBD
                               Pulsar(c.Button1)
                           End Sub)
        Global.RENBELIX.My.MyProject.Forms.Form1.Show()
    End Sub

End Class

<CollectionDefinition("Programa")>
Public Class ColeccionPrograma
    Implements ICollectionFixture(Of Arranque)
End Class

''' <summary>
''' The program as a user first meets it, shared by the tests: the first start (child process)
''' takes the trial and creates the database, then the program starts again here, in the same
''' working folder, and reaches its main window.
''' </summary>
Public Class Arranque
    Public ReadOnly Carpeta As String
    Public ReadOnly SalidaPrimerArranque As Integer

    Public Sub New()
        Consulta("DROP DATABASE IF EXISTS RENBELIX")
        Carpeta = NuevaCarpeta()
        SalidaPrimerArranque = EnHijo("PrimerArranque", Carpeta)
        EnUI(Sub()
                 ' The test process keeps its settings between runs: this start begins from the
                 ' defaults and the files of the working folder, as the program on a new machine.
                 Global.RENBELIX.My.MySettings.Default.Reset()
                 Global.RENBELIX.My.MyProject.Forms.Form1.Show()
             End Sub)
    End Sub
End Class
