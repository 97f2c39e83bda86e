Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window as the program builds it, shown, over data files that it writes into its own
''' temporary folder (TWITTERVB2_DATA). A WinForms timer answers the dialogs that the window opens,
''' in the order given to Responder.
''' </summary>
Friend NotInheritable Class Ventana
    Implements IDisposable

    ''' <summary>
    ''' Each instance has its own random folder for the XML files, deleted in Dispose.
    ''' </summary>
    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly Form As Principal
    ''' <summary>
    ''' Each queued answer handles the next modal form that appears, in the order given.
    ''' </summary>
    Private ReadOnly Respuestas As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' A dialog already answered may still be visible on the next tick, so it is remembered here
    ''' and not given the next answer.
    ''' </summary>
    Private ReadOnly Atendidos As New HashSet(Of Form)
    ''' <summary>
    ''' A WinForms timer ticks on the UI thread, so it keeps running inside the modal message loop
    ''' that a dialog opened by PerformClick starts.
    ''' </summary>
    Private WithEvents Reloj As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal tweets As Integer = 25, Optional ByVal favoritos As Integer = 3)
        Directory.CreateDirectory(Carpeta)
        Escribir("user_timeline.xml", tweets, "Tweet")
        Escribir("favorites.xml", favoritos, "Favorito")
        ' Request reads this variable each time, so it must be set before the window makes its
        ' first request.
        Environment.SetEnvironmentVariable("TWITTERVB2_DATA", Carpeta)
        Form = New Principal
        Form.Show()
        Application.DoEvents()
    End Sub

    ' Statuses newest first, one hour apart, the newest on 15 Dec 2026 16:15:23 UTC.
    Private Sub Escribir(ByVal archivo As String, ByVal cuantos As Integer, ByVal texto As String)
        ' For cuantos = 25, i = 0 gives id 1025, "Tweet 25" at 16:15:23 UTC, and i = 24 gives id
        ' 1001, "Tweet 1", 24 hours earlier. The date text follows the format that Leer parses.
        Dim estados = Enumerable.Range(0, cuantos).Select(Function(i) _
            <status>
                <created_at><%= New Date(2026, 12, 15, 16, 15, 23).AddHours(-i).ToString("ddd MMM dd HH:mm:ss +0000 yyyy", Globalization.CultureInfo.InvariantCulture) %></created_at>
                <id><%= 1000 + cuantos - i %></id>
                <text><%= texto & " " & (cuantos - i) %></text>
                <source>&lt;a href="http://example.invalid/" rel="nofollow"&gt;Cliente&lt;/a&gt;</source>
                <user><name>Usuario</name><profile_image_url>http://example.invalid/foto.png</profile_image_url></user>
            </status>)
        Dim documento = <statuses><%= estados %></statuses>
        documento.Save(Path.Combine(Carpeta, archivo))
    End Sub

    Public Sub Entrar()
        Responder(Sub(f)
                      f.Controls.OfType(Of TextBox)().Single().Text = "1234567"
                      Pulsar("OK")(f)
                  End Sub)
        ' The answer is queued before the click because the click blocks in the PIN dialog until
        ' the timer answers it.
        Form.btnOauth.PerformClick()
    End Sub

    Public Sub Responder(ByVal ParamArray acciones() As Action(Of Form))
        For Each accion In acciones
            Respuestas.Enqueue(accion)
        Next
        Reloj.Start()
    End Sub

    Public Shared Function Pulsar(ByVal boton As String) As Action(Of Form)
        ' Single throws unless exactly one button on the form has that text.
        Return Sub(f) f.Controls.OfType(Of Button)().Single(Function(b) b.Text = boton).PerformClick()
    End Function

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        Dim dialogo = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso Not Atendidos.Contains(f))
        If dialogo Is Nothing Then Return
        Atendidos.Add(dialogo)
        Respuestas.Dequeue()(dialogo)
        ' The timer stops once no answers remain; Responder starts it again.
        If Respuestas.Count = 0 Then Reloj.Stop()
    End Sub

    ''' <summary>Every answer given was used: each expected dialog opened.</summary>
    Public ReadOnly Property Respondido As Boolean
        Get
            Return Respuestas.Count = 0
        End Get
    End Property

    Public Shared Sub Esperar(ByVal condicion As Func(Of Boolean))
        ' The condition is checked again after the loop, so reaching the 15-second limit fails the
        ' test.
        Dim limite = Date.Now.AddSeconds(15)
        Do Until condicion() OrElse Date.Now > limite
            ' Pumping messages lets timers, form events and dialogs run while the test waits.
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Assert.True(condicion())
    End Sub

    Public Function Filas() As List(Of DataGridViewRow)
        Return Form.dtvTimeLine.Rows.Cast(Of DataGridViewRow)().ToList()
    End Function

    Public Shared Function Privado(ByVal objeto As Object, ByVal metodo As String, ByVal ParamArray argumentos() As Object) As Object
        ' Looks up a non-public instance method by name and calls it with the given arguments.
        Return objeto.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objeto, argumentos)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
        ' Timer1 is stopped before the form is disposed so that automatic loading cannot tick
        ' afterwards.
        Form.Timer1.Enabled = False
        Form.Dispose()
        Environment.SetEnvironmentVariable("TWITTERVB2_DATA", Nothing)
        ' The folder is deleted with its contents, including the XML files and anything a test
        ' wrote into it.
        Directory.Delete(Carpeta, True)
    End Sub
End Class
