Imports System.Reflection
Imports System.Threading
Imports MySql.Data.MySqlClient

''' <summary>
''' Runs the program's own code as the program runs it: on one UI thread (the default form
''' instances of My.Forms belong to the thread that made them), in a working folder of its own
''' (its c:\... paths are plain file names there), with the modal dialogs it opens answered by the
''' test: a message box is closed and its text kept in Mensajes, a form is handed to the answer
''' that the test queued for it (or closed).
''' </summary>
Public Module Programa

    Public ReadOnly Raiz As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Public Const ClaveBD As String = "renbelix"
    Public ReadOnly Mensajes As New List(Of String)
    Private ReadOnly respuestas As New Dictionary(Of String, Queue(Of Action(Of Form)))
    Private ReadOnly trabajos As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly contestando As New HashSet(Of Form)
    Private hilo As Thread
    Private vigia As System.Windows.Forms.Timer

    ''' <summary>A new empty working folder, made the current one.</summary>
    Public Function NuevaCarpeta() As String
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "renbelix-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(carpeta)
        Directory.SetCurrentDirectory(carpeta)
        Return carpeta
    End Function

    ''' <summary>Runs accion on the UI thread and waits for it; its exception comes back here.</summary>
    Public Sub EnUI(ByVal accion As Action)
        SyncLock trabajos
            If hilo Is Nothing Then
                hilo = New Thread(AddressOf Bucle)
                hilo.SetApartmentState(ApartmentState.STA)
                hilo.IsBackground = True
                hilo.Start()
            End If
        End SyncLock
        Dim fallo As Exception = Nothing
        Dim hecho As New ManualResetEventSlim
        trabajos.Add(Sub()
                         Try
                             accion()
                         Catch ex As Exception
                             fallo = ex
                         End Try
                         hecho.Set()
                     End Sub)
        If Not hecho.Wait(180000) Then Throw New TimeoutException("UI")
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString(), fallo)
    End Sub

    Private Sub Bucle()
        vigia = New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler vigia.Tick, AddressOf Vigilar
        vigia.Start()
        For Each trabajo In trabajos.GetConsumingEnumerable()
            trabajo()
        Next
    End Sub

    ''' <summary>The next time a modal form of that name shows, respuesta gets it.</summary>
    Public Sub AlAbrir(ByVal nombre As String, ByVal respuesta As Action(Of Form))
        SyncLock respuestas
            If Not respuestas.ContainsKey(nombre) Then respuestas(nombre) = New Queue(Of Action(Of Form))
            respuestas(nombre).Enqueue(respuesta)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Answers the newest modal form only (the ones under it wait for it to close), and leaves
    ''' alone a form whose answer is still running.
    ''' </summary>
    Private Sub Vigilar(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
        If f Is Nothing OrElse contestando.Contains(f) Then Return
        Dim respuesta As Action(Of Form) = Nothing
        SyncLock respuestas
            If respuestas.ContainsKey(f.Name) AndAlso respuestas(f.Name).Count > 0 Then respuesta = respuestas(f.Name).Dequeue()
        End SyncLock
        If respuesta IsNot Nothing Then
            contestando.Add(f)
            f.BeginInvoke(Sub()
                              Try
                                  respuesta(f)
                              Finally
                                  contestando.Remove(f)
                              End Try
                          End Sub)
        Else
            Dim texto = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            SyncLock Mensajes
                Mensajes.Add(If(texto Is Nothing, "form:" & f.Name, CStr(texto.GetValue(f))))
                Console.Error.WriteLine("cerrado: " & Mensajes.Last)
            End SyncLock
            f.Close()
        End If
    End Sub

    Private ReadOnly ficheroDedo As String = Path.Combine(Path.GetTempPath(), "renbelix-dedo-" & Process.GetCurrentProcess().Id & ".txt")

    ''' <summary>Puts a finger (its content) on the stand-in's reader; Nothing lifts it.</summary>
    Public Sub Dedo(ByVal contenido As String)
        Environment.SetEnvironmentVariable("RENBELIX_FINGER", ficheroDedo)
        If contenido Is Nothing Then File.Delete(ficheroDedo) Else File.WriteAllText(ficheroDedo, contenido)
    End Sub

    ''' <summary>Clicks a button or menu item of the program with that finger on the reader.</summary>
    Public Sub ConDedo(ByVal contenido As String, ByVal boton As Func(Of Object))
        Dedo(contenido)
        EnUI(Sub() Pulsar(boton()))
        Dedo(Nothing)
    End Sub

    ''' <summary>The message boxes that accion (run from the test thread) made the program show.</summary>
    Public Function Mensaje(ByVal accion As Action) As List(Of String)
        Dim antes As Integer
        SyncLock Mensajes
            antes = Mensajes.Count
        End SyncLock
        accion()
        SyncLock Mensajes
            Return Mensajes.Skip(antes).ToList()
        End SyncLock
    End Function

    ''' <summary>Clicks a button or menu item through its own Click event, as a user does.</summary>
    Public Sub Pulsar(ByVal control As Object)
        control.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Calls a member of the program that is not public (a handler or a sub of Form1).</summary>
    Public Function Llamar(ByVal objeto As Object, ByVal nombre As String, ParamArray args As Object()) As Object
        Return objeto.GetType().GetMethod(nombre, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static).Invoke(objeto, args)
    End Function

    ''' <summary>Runs a scenario of Escenarios in a child process, for code that ends with End.</summary>
    Public Function EnHijo(ByVal escenario As String, ByVal carpeta As String) As Integer
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RENBELIX.Tests.exe") & """ " & escenario)
        info.WorkingDirectory = carpeta
        info.UseShellExecute = False
        info.RedirectStandardError = True
        info.EnvironmentVariables("PATH") = Path.Combine(Raiz, "stubs", "cmd") & ":" & Environment.GetEnvironmentVariable("PATH")
        info.EnvironmentVariables("HOME") = carpeta
        Using p = Process.Start(info)
            File.WriteAllText(Path.Combine(carpeta, "hijo.log"), p.StandardError.ReadToEnd())
            If Not p.WaitForExit(240000) Then p.Kill()
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' Value the child process returns when its scenario came back instead of ending the
    ''' program (End exits with 0, or with mono's 255 when a form's finalizer fails at exit).
    ''' </summary>
    Public Const SinEnd As Integer = 3

    ''' <summary>Entry of the child process: runs the scenario named in args(0).</summary>
    Public Function Main(ByVal args As String()) As Integer
        Dim m = GetType(Escenarios).GetMethod(args(0))
        EnUI(Sub() m.Invoke(Nothing, Nothing))
        Return SinEnd
    End Function

    Public Function Consulta(ByVal sql As String, ParamArray valores As Object()) As DataTable
        Using con As New MySqlConnection("server=localhost;uid=root;password=" & ClaveBD)
            con.Open()
            Dim cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Dim tabla As New DataTable
            tabla.Load(cmd.ExecuteReader())
            Return tabla
        End Using
    End Function

End Module
