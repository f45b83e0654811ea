Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports Mono.Data.Sqlite
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program by its own Sub main, on a new Diabetes.mdb, and runs a test's steps inside
''' its message loop, one step a tick once the main window is up. A second timer answers each
''' message box as it opens and keeps its text: a Yes/No question takes the next answer that the
''' test queued, any other box OK. The last step done, the main window is closed and main returns.
''' </summary>
Public Class Programa
    ''' <summary>
    ''' The folder of the running tests, which is where the OleDb layer places Diabetes.mdb.
    ''' </summary>
    Public Shared ReadOnly Carpeta As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' The text of every message box, in the order the boxes opened.
    ''' </summary>
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>
    ''' Receives what the program writes to standard output during Ejecutar, such as the Access and
    ''' Shell lines.
    ''' </summary>
    Public ReadOnly Salida As New StringWriter()
    Public Principal As Mdi
    Private ReadOnly Respuestas As New Queue(Of DialogResult)

    ''' <summary>
    ''' Answers must be queued before Ejecutar is called; each Yes/No box takes the oldest answer
    ''' left.
    ''' </summary>
    Public Sub Responder(ParamArray Botones() As DialogResult)
        For Each Boton In Botones
            Respuestas.Enqueue(Boton)
        Next
    End Sub

    Public Sub Ejecutar(ParamArray Pasos() As Action)
        ' With the file gone, the program's first Open recreates it from Diabetes.sql, so each run
        ' starts on the fresh schema.
        File.Delete(Path.Combine(Carpeta, "Diabetes.mdb"))
        Dim Cola As New Queue(Of Action)(Pasos)
        Dim Fallo As Exception = Nothing
        ' A box stays open over several ticks, and Add returns False after the first one, so each
        ' box is recorded and answered only once.
        Dim Respondidos As New HashSet(Of Form)
        Dim Cronometro As Stopwatch = Stopwatch.StartNew()
        Dim Respondedor As New Timer With {.Interval = 20}
        Dim Pasador As New Timer With {.Interval = 50}
        AddHandler Respondedor.Tick,
            Sub()
                For Each Caja In Abiertos().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso Respondidos.Add(f))
                    Mensajes.Add(CStr(Campo(Caja, "msgbox_text")))
                    ' A Yes/No box with no queued answer gets OK, as does every other box.
                    Caja.DialogResult = If(CType(Campo(Caja, "msgbox_buttons"), MessageBoxButtons) = MessageBoxButtons.YesNo AndAlso Respuestas.Count > 0, Respuestas.Dequeue(), DialogResult.OK)
                Next
                ' After 60 seconds the first failure is kept, or a timeout is recorded, and
                ' closing every form lets main return.
                If Cronometro.Elapsed.TotalSeconds > 60 Then
                    Fallo = If(Fallo, New TimeoutException("The steps did not end"))
                    Abiertos().ForEach(Sub(f) f.Close())
                End If
            End Sub
        AddHandler Pasador.Tick,
            Sub()
                Principal = Abiertos().OfType(Of Mdi)().FirstOrDefault()
                ' No step runs while the main window is missing or a box is open, so a step never
                ' acts underneath a box.
                If Principal Is Nothing OrElse Abiertos().Any(Function(f) f.GetType().Name = "MessageBoxForm") Then Return
                Try
                    ' After a failure the remaining steps are skipped and the main window is
                    ' closed.
                    If Fallo Is Nothing AndAlso Cola.Count > 0 Then
                        Cola.Dequeue()()
                    Else
                        Pasador.Stop()
                        Principal.Close()
                    End If
                Catch ex As Exception
                    Fallo = ex
                End Try
            End Sub
        Dim Consola As TextWriter = Console.Out
        ' Redirected before main starts so that every line it writes lands in Salida; the Finally
        ' block restores it.
        Console.SetOut(Salida)
        Respondedor.Start()
        Pasador.Start()
        Try
            ' Runs the program's own entry point on this thread and blocks until it returns, while
            ' both timers tick inside its message loop.
            GetType(Mdi).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Finally
            Respondedor.Dispose()
            Pasador.Dispose()
            Console.SetOut(Consola)
        End Try
        ' Rethrows the recorded failure with its original stack trace, which fails the test.
        If Fallo IsNot Nothing Then ExceptionDispatchInfo.Capture(Fallo).Throw()
    End Sub

    Private Shared Function Campo(ByVal Caja As Form, ByVal Nombre As String) As Object
        Return Caja.GetType().GetField(Nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Caja)
    End Function

    Public Shared Function Abiertos() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form)().ToList()
    End Function

    Public Shared Function Ventana(Of T As Form)() As T
        ' Single throws unless exactly one window of the type is open.
        Return Abiertos().OfType(Of T)().Single()
    End Function

    Public Shared Function Buscar(Of T As Control)(ByVal Formulario As Form, ByVal Nombre As String) As T
        ' Searches nested controls too, and the name must be unique on the form.
        Return CType(Formulario.Controls.Find(Nombre, True).Single(), T)
    End Function

    Public Shared Sub Pulsar(ByVal Formulario As Form, ByVal Boton As String)
        Buscar(Of Button)(Formulario, Boton).PerformClick()
    End Sub

    ''' <summary>Raises a control's Click event as a mouse click does.</summary>
    Public Shared Sub Clic(ByVal Objeto As Control)
        ' OnClick is protected, so it is called through reflection.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Objeto, {EventArgs.Empty})
    End Sub

    Public Shared Function Consulta(ByVal Sql As String) As DataTable
        Dim Tabla As New DataTable()
        ' A separate SQLite connection to the same file, with no Jet rewriting of the SQL; the
        ' tests also use it to change the schema.
        Using Base As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Diabetes.mdb"))
            Call New SqliteDataAdapter(Sql, Base).Fill(Tabla)
        End Using
        Return Tabla
    End Function
End Class
