' Downloads a Twitter account's timeline or favorites page by page into the dtvTimeLine grid, then
' saves the grid's rows to an Access database, an appended text log and a MySQL script. After
' btnOauth_Click validates the PIN and authenticates the shared TwitterAPI t, Loginv resets the
' counters and shows the loading controls. llenarDGVTimeLine then fetches one page of 20 per click
' or per Timer1 tick, advancing Pagina until the last loaded date repeats. The grid is the only
' hand-off between the stages: column 0 is the local date, 1 the text, 2 the id, 3 the source, 4
' the user name, 5 the creation time and 6 the profile image URL, and every saver reads those
' indices. The favoritos check box picks both the API call and the target table, lostweets or
' favoritos.
Imports TwitterVB2
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.IO.File
Imports System.IO

''' <summary>
''' Form state shared by the handlers: t holds the authenticated session, Pagina the next page to
''' request, tweetstotales the running count shown in Estado, and ultimotweet the local time of the
''' last tweet added, which is used to detect the end of paging.
''' </summary>
Public Class Principal

#Region "Declaraciones lógicas: Nombres de Tweeter de conexión a una cuenta"
    'Creación de una instancia de un elemento de la clase TwitterAPI herramienta.
    Public t As New TwitterAPI

    'Páginas de tweets para determinar el nº de página peticionada por el usuario.
    Dim Pagina As Integer

    'Número de tweet landos.
    Dim tweetstotales As Integer

    'Datetime del último tweet cargado
    Dim ultimotweet As Date
#End Region

#Region "Procedimiento Almacenamiento en MSACCESS"

    ''' <summary>
    ''' Reports the bitness of the running process from its pointer size: IntPtr.Size is 8 in a
    ''' 64-bit process, giving 64, and anything else gives 32. BMDB_Click uses the result to choose
    ''' between the OleDb and ODBC storage paths.
    ''' </summary>
    Function getWindowsRunningMode() As Integer

        Dim RunningMode As Integer

        If IntPtr.Size = 8 Then
            RunningMode = 64
        Else
            RunningMode = 32
        End If

        getWindowsRunningMode = RunningMode

    End Function

    ''' <summary>
    ''' Saves each grid row not already stored into the table chosen by favoritos, using the Jet OLE
    ''' DB provider over one connection held open for the whole loop. Each newly inserted row is
    ''' also appended to Mistweets.txt next to the executable. Open is called before the Try, so a
    ''' failure to open the database goes back to BMDB_Click instead of reaching the message boxes
    ''' below.
    ''' </summary>
    Private Sub Almacenar64()

        'Requiere Librería using System.Data.OleDb; // Requiere referencia al .NET System.OLE

        Dim connection As OleDbConnection
        Dim cmd As OleDbCommand

        'Control de registros guardados.
        Dim numregistro As Integer = 0

        Dim fechay As Date
        Dim fuenteTweet As String
        Dim idy As String
        Dim numerodefilas As Integer
        Dim Autor As String
        Dim texto As String
        Dim rutabase As String
        Dim sql As String
        Dim sql2 As String
        Dim basedato As String
        Dim sw As IO.StreamWriter = Nothing

        ' The table name is concatenated into the SQL, but it can only be one of these two fixed
        ' names.
        If favoritos.Checked <> True Then
            basedato = "lostweets"
        Else
            basedato = "favoritos"
        End If

        rutabase = Application.StartupPath + "\Mistweets.mdb"

        connection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + rutabase + ";")

        connection.Open()

        'Almacenar tweets
        If dtvTimeLine.Rows.Count > 0 Then
            Try

                ' The True argument opens the log in append mode, so repeated saves add to it
                ' rather than overwrite it.
                sw = New IO.StreamWriter(Application.StartupPath + "\Mistweets.txt", True)

                For x = 0 To dtvTimeLine.Rows.Count - 1
                    ' Cell indices follow the column order of Rows.Add in llenarDGVTimeLine: 0
                    ' local date, 1 text, 2 id, 3 source, 4 user name.
                    fechay = dtvTimeLine.Rows(x).Cells(0).Value
                    texto = dtvTimeLine.Rows(x).Cells(1).Value
                    fuenteTweet = dtvTimeLine.Rows(x).Cells(3).Value
                    idy = dtvTimeLine.Rows(x).Cells(2).Value
                    Autor = dtvTimeLine.Rows(x).Cells(4).Value

                    ' Removes every apostrophe (start position 1 keeps the whole string). The same
                    ' stripped text is used for both the lookup and the insert, so a tweet saved
                    ' earlier matches itself on the next save.
                    texto = Microsoft.VisualBasic.Strings.Replace(texto, "'", "", 1)

                    ' A row counts as already stored only if both id and text match. OLE DB binds
                    ' ? markers by position, so the parameters must be added in the order id, then
                    ' tweet, whatever their names.
                    sql2 = "select count(*) as cuenta from " + basedato + " where id = ? and tweet = ?"

                    cmd = New OleDbCommand(sql2, connection)
                    cmd.Parameters.AddWithValue("@id", If(idy, ""))
                    cmd.Parameters.AddWithValue("@tweet", If(texto, ""))
                    numerodefilas = cmd.ExecuteScalar()

                    ' Rows already stored are skipped silently: they are neither inserted nor
                    ' logged.
                    If numerodefilas > 0 Then
                        'Ya existe

                    Else
                        sql = "INSERT into " + basedato + " (fecha, tweet, id, usuario,origen ) VALUES (?, ?, ?, ?, ?)"

                        ' The lookup command object is reused for the insert. Its text is swapped
                        ' and the lookup parameters cleared before the five values are added, in
                        ' the same order as the column list.
                        cmd.CommandText = sql
                        cmd.Parameters.Clear()
                        ' CStr formats the date with the current culture's settings, so the stored
                        ' text follows that format.
                        cmd.Parameters.AddWithValue("@fecha", CStr(fechay))
                        cmd.Parameters.AddWithValue("@tweet", If(texto, ""))
                        cmd.Parameters.AddWithValue("@id", If(idy, ""))
                        cmd.Parameters.AddWithValue("@usuario", If(Autor, ""))
                        cmd.Parameters.AddWithValue("@origen", If(fuenteTweet, ""))
                        cmd.ExecuteNonQuery()

                        ' Fields are separated by -|||-. WriteLine plus vbNewLine leaves a blank
                        ' line after each entry.
                        sw.WriteLine(fechay & "-|||-" & texto & " -|||- " & idy & " -|||- " & Autor & " -|||- " & fuenteTweet & vbNewLine)

                        numregistro = numregistro + 1

                        ' numregistro counts only inserts, while the total is all grid rows. With
                        ' 20 rows of which 5 were stored before, the message ends at 15 of 20.
                        Estado.Text = "Almacenando tweet " & numregistro & " de un total de " & dtvTimeLine.Rows.Count & " en la base de datos, por favor espera..."
                        ' Refresh repaints the form so the progress text shows while the loop is
                        ' still running on the UI thread.
                        Me.Refresh()

                    End If

                Next

                MsgBox("Tweets almacenados en la base.", MsgBoxStyle.Information)

                sw.Close()
                sw = Nothing
                connection.Close()

                verbase.Visible = True
                InfoDobleclic.Visible = False
                BSQL.Visible = True

            Catch ex As Exception
                Select Case ex.Message
                    ' Only this exact message text gets the ODBC advice. Any other error is shown
                    ' with its own message.
                    Case "ERROR [IM002] [Microsoft][Administrador de controladores ODBC] No se encuentra el nombre del origen de datos y no se especificó ningún controlador predeterminado"
                        MsgBox("Lo siento. Fallo la cadena de conexion con la base. Esta ejecuntando Windows 7 version 64 bits y no posee soporte para ODBC. Ver solucion, pantalla entrada.", MsgBoxStyle.Critical)
                        MsgBox("Como alternativa puedes crear un fichero de los tweets generados para Mysql." & vbCr & "Con el botón lateral.")
                        BSQL.Visible = True
                    Case Else
                        MsgBox("Lo siento. No se pudieron almacenar los tweets en la base." & vbCr & ex.Message, MsgBoxStyle.Critical)
                End Select
                ' Closes the log if the failure happened after it was opened. The connection is
                ' closed after the Try on both paths.
                If sw IsNot Nothing Then sw.Close()
            End Try
        End If
        ' Runs after both success and a caught error. Close may be called again on an already
        ' closed connection without error.
        connection.Close()

    End Sub

    Private Sub Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Oculta la columna id del timeline, pues lo vamos usando para los dobles clic sobre las celdas
        dtvTimeLine.Columns(2).Visible = False
        ' Column 3, the tweet source, stays visible. Columns 4 to 6 keep the user name, creation
        ' time and image URL only for the detail window and the savers.
        dtvTimeLine.Columns(3).Visible = True
        dtvTimeLine.Columns(4).Visible = False
        dtvTimeLine.Columns(5).Visible = False
        dtvTimeLine.Columns(6).Visible = False
    End Sub

#End Region

#Region "Carga de tweets"
    ''' <summary>
    ''' Called once authentication succeeds. It resets the counters so paging starts at page 1,
    ''' disables btnOauth so login is not repeated, and shows the timeline tab and loading controls.
    ''' </summary>
    Public Sub Loginv()
        'Bloqueamos el botón de acceso.

        'tweets totales
        tweetstotales = 0

        Informacion.Visible = False
        btnOauth.Enabled = False

        TPTimeLine.Visible = True
        Carga.Visible = True
        CargaA.Visible = True
        favoritos.Visible = True
        TPTimeLine.SelectTab(0)

        Pagina = 1
        Estado.Text = "Estado actual: Acceso válido."
        Estado.ForeColor = Color.Green

        ToolStripTextBox1.Visible = True
        separador1.Visible = True
        InfoDobleclic.Visible = True

    End Sub

    ''' <summary>
    ''' Called from the error path of llenarDGVTimeLine; it only keeps the login button disabled.
    ''' </summary>
    Public Sub LoginF()
        btnOauth.Enabled = False
    End Sub

    ''' <summary>
    ''' Fetches one page of up to 20 tweets for page Pagina, appends them to the grid and moves
    ''' Pagina on. Carga, btnReload and every Timer1 tick call it, so successive calls walk back
    ''' through the history. Any exception, from the network or the API, stops the timer and ends
    ''' the sequence.
    ''' </summary>
    Sub llenarDGVTimeLine()
        Dim numFilas As Integer
        Dim fechaFila As DateTime

        Try
            ' The result of this parameterless call is discarded; only the parameterized calls
            ' below add rows.
            t.UserTimeline()

            'Declaración del objeto de Parámetros y de cuenta tweets nuevos descargados.
            Dim p As New TwitterVB2.TwitterParameters
            Dim numreg As Integer

            'INFO: 20 es el máximo que permite la api de twitter.
            '200 el número de tweets que solicitas si existen, si no los que hayan no más
            'completar hasta los 200 , 100 son 4 páginas y 20 son 10 ,..., 5 son 40...
            p.Add(TwitterVB2.TwitterParameterNames.Count, 20)
            ' Page numbering starts at 1, which Loginv and the reset handlers set.
            p.Add(TwitterVB2.TwitterParameterNames.Page, Pagina)

            numreg = 0

            ' fechaFila is read before this page is added, from the row at index RowCount - 1.
            ' When that index is 0 or below, fechaFila keeps its default DateTime value.
            numFilas = dtvTimeLine.RowCount - 1
            If (numFilas > 0) Then
                fechaFila = dtvTimeLine.Rows(numFilas).Cells(0).Value
            End If

            If favoritos.Checked <> True Then
                ' Each status becomes one row in the fixed column order the other handlers read by
                ' index. ultimotweet ends up as the local time of the last status on the page.
                For Each statusTwitter As TwitterStatus In t.UserTimeline(p)
                    numreg = numreg + 1
                    tweetstotales = tweetstotales + 1
                    dtvTimeLine.Rows.Add(statusTwitter.CreatedAtLocalTime, statusTwitter.Text, statusTwitter.ID, statusTwitter.Source, statusTwitter.User.Name, statusTwitter.CreatedAt, statusTwitter.User.ProfileImageUrl)
                    ultimotweet = statusTwitter.CreatedAtLocalTime
                Next
            End If

            If favoritos.Checked = True Then
                For Each statusTwitter As TwitterStatus In t.Favorites(p)
                    numreg = numreg + 1
                    tweetstotales = tweetstotales + 1
                    ' Unlike the timeline branch, column 5 receives CreatedAtLocalTime instead of
                    ' CreatedAt, so both date columns hold local time for favorites.
                    dtvTimeLine.Rows.Add(statusTwitter.CreatedAtLocalTime, statusTwitter.Text, statusTwitter.ID, statusTwitter.Source, statusTwitter.User.Name, statusTwitter.CreatedAtLocalTime, statusTwitter.User.ProfileImageUrl)
                    ultimotweet = statusTwitter.CreatedAtLocalTime
                Next
            End If

            ' While the timer drives loading, the save button is only shown once paging stops.
            If Timer1.Enabled = True Then
                Estado.Text = "Procesando " & tweetstotales & " tweets, por favor espera..., si demora o se para un rato pulsa STOP."

            Else
                Estado.Text = "Procesando " & tweetstotales & " tweets. Pagina " & Pagina & ". Acción finalizada."
                BMDB.Visible = True
            End If

            'Cada click moverá una página adelante.
            Pagina += 1

            'Si el tweet almacenado es igual al anterior terminamos la recursividad
            If Date.Compare(ultimotweet, fechaFila) = 0 Then
                ' Reached when this page's last tweet has the same local time as the row read
                ' before the page was added, for example when an empty page leaves ultimotweet at
                ' the previous page's last date and that row is the last one loaded. The counter
                ' is zeroed and the timer stopped, so no more pages are requested.
                Estado.Text = "Proceso finalizado. Tweets Totales leidos: " & tweetstotales
                tweetstotales = 0
                Timer1.Enabled = False
                BMDB.Visible = True
            End If
            'Fin ciclo de recursividad

            BSQL.Visible = True

        Catch ex As Exception
            ' On any failure the count reached so far is reported, the timer is stopped and saving
            ' is offered.
            Estado.Text = "Proceso finalizado por interrupción. Tweets Totales leidos: " & tweetstotales
            Timer1.Enabled = False
            BMDB.Visible = True

            LoginF()
        End Try
    End Sub
#End Region

    Private Sub btnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Feature aun no implementado... comin' soon ;)", MsgBoxStyle.Information)
    End Sub

    Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        llenarDGVTimeLine()
    End Sub

#Region "Evento sobre los Tweet"
    ''' <summary>
    ''' Opens the tweet detail window for the current row, passing the hidden columns as well; the
    ''' local date in column 0 is passed twice. Any exception, such as a row with empty cells
    ''' failing conversion to Date, is swallowed, so nothing opens.
    ''' </summary>
    Private Sub dtvTimeLine_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtvTimeLine.CellDoubleClick
        Try
            Dim id As String
            Dim user As String
            Dim fuenteTweet As String
            Dim texto As String
            Dim fecha As Date
            Dim fecha2 As Date
            Dim imagenurl As String

            'Capturar dato
            id = dtvTimeLine.CurrentRow.Cells(2).Value
            user = dtvTimeLine.CurrentRow.Cells(4).Value
            fuenteTweet = dtvTimeLine.CurrentRow.Cells(3).Value
            fecha = dtvTimeLine.CurrentRow.Cells(0).Value
            fecha2 = dtvTimeLine.CurrentRow.Cells(0).Value
            texto = dtvTimeLine.CurrentRow.Cells(1).Value
            imagenurl = dtvTimeLine.CurrentRow.Cells(6).Value

            Dim ventana As New tweet(id, user, fuenteTweet, fecha, fecha2, texto, imagenurl)
            ventana.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Conexión con Twitter"

    ''' <summary>
    ''' Runs the PIN-based OAuth flow on a separate TwitterAPI object. It then hands the resulting
    ''' access token and secret to the form-level t, which every later request uses.
    ''' </summary>
    Private Sub btnOauth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOauth.Click

        ' create OAuth object
        Dim twitterAPIA As New TwitterVB2.TwitterAPI
        ' create a request for WinForm (Desktop) Authorization
        ' register your Appllication at http://twitter.com/apps

        Dim requestUri As String = twitterAPIA.GetAuthorizationLink("YOUR_CONSUMER_KEY", "YOUR_CONSUMER_SECRET")

        'Capturar el resultado de la url y mapearlo, para devolver el PIN al usuario.
        Try
            ' If the browser cannot be started, the error is ignored and the PIN is still
            ' requested.
            System.Diagnostics.Process.Start(requestUri)
        Catch ex As Exception
        End Try

        ' here the user will use his browser to authorize
        ' and will revieve a PIN which will be used to get the required access codes
        ' Feed this PIN to the API

        'Se le informa con un Cuadro de diálogo del PIN y se le sugiere que lo copie

        Dim pin As String = InputBox("Una vez validado en twitter, la dirección de página web de twitter donde has sido redirigido te devolverá un número PIN, por favor, insértalo en el siguiente área:", "PIN de acceso,muchas gracias:")
        ' When ValidatePIN returns False nothing changes, and btnOauth stays enabled for another
        ' try.
        Dim IsValid As Boolean = twitterAPIA.ValidatePIN(pin)

        ' please safely save the ACCESS CODES in your app settings
        If IsValid = True Then
            Dim OAuth_Token As String = twitterAPIA.OAuth_Token
            Dim OAuth_TokenSecret As String = twitterAPIA.OAuth_TokenSecret

            ' t is authenticated before Loginv shows the loading controls, so the first page
            ' request already carries the access tokens.
            t.AuthenticateWith("YOUR_CONSUMER_KEY", "YOUR_CONSUMER_SECRET", OAuth_Token, OAuth_TokenSecret)
            Me.Loginv()

            ' Only after a successful login does the menu item appear that switches between the
            ' information panel and the timeline.
            ToolStripMenuItem2.Visible = True
        End If

    End Sub

#End Region

    Private Sub AcercaDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click
        ' Both About menu items show the same about form.
        about.Show()
    End Sub

    Private Sub AcercaDeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem1.Click
        about.Show()
    End Sub

    ''' <summary>
    ''' Each click loads the next page, since llenarDGVTimeLine advances Pagina.
    ''' </summary>
    Private Sub Carga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Carga.Click
        llenarDGVTimeLine()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'Implementación en TwitterVB
        Dim ConsumerKey As String = "XXX" 'From http://apps.twitter.com
        Dim ConsumerSecret As String = "XXX" 'From http://apps.twitter.com

        Dim UserAccessToken As String = "XXX" 'From Generate my Access Token
        Dim UserAccessSecret As String = "XXX" 'From Generate my Access Token

        Dim Oauth As New TwitterOAuth()

    End Sub

    ''' <summary>
    ''' Checking the box starts Timer1, whose ticks each load one more page until llenarDGVTimeLine
    ''' detects the end, an error occurs or Bparada is pressed. Unchecking it stops the timer.
    ''' </summary>
    Private Sub CargaA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CargaA.CheckedChanged
        If CargaA.Checked = True Then
            Timer1.Enabled = True
            Estado.Text = "Descargando tweets, por favor espere..."
            Bparada.Visible = True
        Else
            Timer1.Enabled = False
            Estado.Text = "Se ha desactivado la temporizacion de la descarga."
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    '
    'Acciones de al ocurrir el timer, tick: cargando el c.T.
    '
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        llenarDGVTimeLine()
    End Sub

    '
    'Tratamiento de favoritos.
    '
    Private Sub ToolStripTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click
        'Click sobre borrar tweets.
        dtvTimeLine.Rows.Clear()
        ' Stopping the timer means no later tick starts paging again from the reset page 1.
        Timer1.Enabled = False

        'Reset contador
        dtvTimeLine.Rows.Clear()
        Pagina = 1
        BMDB.Visible = False
        tweetstotales = 0
        Estado.Text = "Estado actual: Acceso válido."
        Estado.ForeColor = Color.Green
        ' ultimotweet is set to a fixed past date, so the end-of-paging test no longer compares
        ' against the last date of the cleared list.
        ultimotweet = #1/1/1990#
        InfoDobleclic.Visible = True
    End Sub

    '
    'Según se ha seleccionado cargar los favoritos o los últimos tweets.
    '
    Private Sub favoritos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles favoritos.CheckedChanged
        'Click sobre cargar favoritos
        If favoritos.Checked = True Then

            ' Only checking the box clears the grid and resets paging. Unchecking it leaves the
            ' loaded rows and Pagina as they are.
            Timer1.Enabled = False
            dtvTimeLine.Rows.Clear()

            'Reset contador
            Pagina = 1
            BMDB.Visible = False
            tweetstotales = 0
            Estado.Text = "Estado actual: Acceso válido."
            Estado.ForeColor = Color.Green

        End If

    End Sub

    Private Sub separador1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles separador1.Click
    End Sub

    '
    'Parada de proceso.
    '
    Private Sub Bparada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bparada.Click
        'Click sobre parar el timer
        Timer1.Enabled = False
        Estado.Text = "Se ha parado el proceso automatico."
        ' Stopping automatic loading also reveals the save button, just as the end of paging does.
        BMDB.Visible = True
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then saves the grid rows into Mistweets.mdb. A 64-bit process goes
    ''' through Almacenar64 with the Jet OLE DB provider, and a 32-bit one through the Access ODBC
    ''' driver below. Both paths skip rows whose id and text are already in the table, and both
    ''' append new rows to Mistweets.txt.
    ''' </summary>
    Private Sub BMDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDB.Click

        Dim Avisosn As MsgBoxResult
        Dim rutabase As String

        'Informar accion.
        rutabase = Application.StartupPath + "\Mistweets.mdb"
        Avisosn = MsgBox("Se ha a proceder a almacenar los tweets en: " + rutabase + vbCr + "Esta operación puede tardar, se paciente." + vbCr + "Si empleas Windows 7 edición 64 bits puedes tener algún problema con el ODBC de acceso a la base, para resolverlo consulta la pantalla de entrada." & vbCr & "¿Deseas realizar esta operación?", MsgBoxStyle.YesNo)

        If Avisosn = MsgBoxResult.Yes Then
            'Almacenar cargando los valores de 
            Dim windowsmode As Integer
            windowsmode = getWindowsRunningMode()

            If windowsmode = 64 Then
                Almacenar64()
            Else

                'Edición de la cadena de conexión.
                Dim connection As New OdbcConnection("Driver={Microsoft Access Driver (*.mdb)};DBQ=" + rutabase + ";UID=;PWD=")
                Dim cmd As New OdbcCommand
                Dim cmd2 As New OdbcCommand

                'Control de registros guardados.
                Dim numregistro As Integer = 0

                Dim fechay As Date
                Dim fuenteTweet As String
                Dim idy As String
                Dim numerodefilas As Integer
                Dim Autor As String
                Dim texto As String
                Dim sql As String
                Dim sql2 As String
                Dim basedato As String
                Dim sw As IO.StreamWriter = Nothing

                If favoritos.Checked <> True Then
                    basedato = "lostweets"
                Else
                    basedato = "favoritos"
                End If


                'Almacenar tweets
                If dtvTimeLine.Rows.Count > 0 Then
                    Try

                        sw = New IO.StreamWriter(Application.StartupPath + "\Mistweets.txt", True)

                        For x = 0 To dtvTimeLine.Rows.Count - 1
                            fechay = dtvTimeLine.Rows(x).Cells(0).Value
                            texto = dtvTimeLine.Rows(x).Cells(1).Value
                            fuenteTweet = dtvTimeLine.Rows(x).Cells(3).Value
                            idy = dtvTimeLine.Rows(x).Cells(2).Value
                            Autor = dtvTimeLine.Rows(x).Cells(4).Value

                            texto = Microsoft.VisualBasic.Strings.Replace(texto, "'", "", 1)

                            sql2 = "select count(*) as cuenta from " + basedato + " where id = ? and tweet = ?"

                            ' Unlike Almacenar64, this path opens and closes the connection around
                            ' each command. A new row therefore costs two open/close pairs, and a
                            ' row already stored costs one.
                            connection.Open()
                            cmd2.Connection = connection
                            cmd2.CommandText = sql2
                            ' cmd2 is reused for every row, so its parameters are cleared each
                            ' pass. ODBC binds ? markers by position, so id must be added before
                            ' tweet.
                            cmd2.Parameters.Clear()
                            cmd2.Parameters.AddWithValue("@id", If(idy, ""))
                            cmd2.Parameters.AddWithValue("@tweet", If(texto, ""))
                            numerodefilas = cmd2.ExecuteScalar()

                            If numerodefilas > 0 Then
                                connection.Close()
                                'Ya existe
                            Else
                                connection.Close()

                                sql = "INSERT into " + basedato + " (fecha, tweet, id, usuario,origen ) VALUES (?, ?, ?, ?, ?)"

                                connection.Open()
                                cmd.Connection = connection
                                cmd.CommandText = sql
                                ' Values are added in the same order as the column list of the
                                ' INSERT, since the markers are positional.
                                cmd.Parameters.Clear()
                                cmd.Parameters.AddWithValue("@fecha", CStr(fechay))
                                cmd.Parameters.AddWithValue("@tweet", If(texto, ""))
                                cmd.Parameters.AddWithValue("@id", If(idy, ""))
                                cmd.Parameters.AddWithValue("@usuario", If(Autor, ""))
                                cmd.Parameters.AddWithValue("@origen", If(fuenteTweet, ""))
                                cmd.ExecuteNonQuery()
                                connection.Close()

                                sw.WriteLine(fechay & "-|||-" & texto & " -|||- " & idy & " -|||- " & Autor & " -|||- " & fuenteTweet & vbNewLine)

                                numregistro = numregistro + 1

                                Estado.Text = "Almacenando tweet " & numregistro & " de un total de " & dtvTimeLine.Rows.Count & " en la base de datos, por favor espera..."
                                Me.Refresh()
                            End If

                        Next

                        MsgBox("Tweets almacenados en la base.", MsgBoxStyle.Information)

                        sw.Close()
                        sw = Nothing

                        verbase.Visible = True
                        InfoDobleclic.Visible = False
                        BSQL.Visible = True

                    Catch ex As Exception
                        Select Case ex.Message
                            Case "ERROR [IM002] [Microsoft][Administrador de controladores ODBC] No se encuentra el nombre del origen de datos y no se especificó ningún controlador predeterminado"
                                MsgBox("Lo siento. Fallo la cadena de conexion con la base. Esta ejecuntando Windows 7 version 64 bits y no posee soporte para ODBC. Ver solucion, pantalla entrada.", MsgBoxStyle.Critical)
                                MsgBox("Como alternativa puedes crear un fichero de los tweets generados para Mysql." & vbCr & "Con el botón lateral.")
                                BSQL.Visible = True
                            Case Else
                                MsgBox("Lo siento. No se pudieron almacenar los tweets en la base." & vbCr & ex.Message, MsgBoxStyle.Critical)
                        End Select
                        ' The catch closes both the log and the connection, because the error may
                        ' occur between an Open and its Close.
                        If sw IsNot Nothing Then sw.Close()
                        connection.Close()
                    End Try
                End If
            End If

        End If


    End Sub

    Private Sub Informacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Informacion.TextChanged
    End Sub

    ''' <summary>
    ''' Hands the Access file to Explorer, which opens it with whatever program the system
    ''' associates with .mdb files.
    ''' </summary>
    Private Sub verbase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles verbase.Click
        MsgBox("Observa que desde Access puedes exportar a otros formatos ...", MsgBoxStyle.Information)
        Dim rutabase As String

        rutabase = Application.StartupPath + "\Mistweets.mdb"
        Shell("explorer.exe " & rutabase, AppWinStyle.MinimizedFocus)

    End Sub

    ''' <summary>
    ''' Opens the application folder, where Mistweets.txt and the .sql scripts are written.
    ''' </summary>
    Private Sub Bcarpeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bcarpeta.Click
        MsgBox("Se abrira la carpeta que contiene la aplicacion." & vbCr & "Existe un .txt alternativo y un .sql para Mysql", MsgBoxStyle.Information)
        Dim rutabase As String

        rutabase = Application.StartupPath
        Shell("explorer.exe " & rutabase, AppWinStyle.MinimizedFocus)

    End Sub

    ''' <summary>
    ''' Writes the grid rows as MySQL statements to lostweets.sql or favoritos.sql in the
    ''' application folder. The first time, it creates the file with a CREATE DATABASE and CREATE
    ''' TABLE header. Unlike the Access path, there is no duplicate check here: every row is
    ''' appended on every click, and the INSERT IGNORE form leaves it to MySQL to drop rows whose id
    ''' already exists.
    ''' </summary>
    Private Sub BSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSQL.Click

        'Almacenar tweets
        Dim fechayS As DateTime
        Dim fuenteS As String
        Dim idyS As String
        Dim AutorS As String
        Dim textoS As String
        Dim fechayS2 As String
        Dim sql As String
        Dim basedato As String

        If favoritos.Checked <> True Then
            basedato = "lostweets"
        Else
            basedato = "favoritos"
        End If

        'Si el fichero no esta creado iniciar con la estructura de base
        If System.IO.File.Exists(Application.StartupPath & "\" & basedato & ".sql") = False Then

            ' Opening a missing file in append mode creates it.
            Dim sw As New IO.StreamWriter(Application.StartupPath & "\" & basedato & ".sql", True)
            MsgBox("Creando estructura de la Base de datos MYSQL en el fichero " & basedato & ".sql", MsgBoxStyle.Information)

            sw.WriteLine("-- Fichero creacion base de datos Mistweets.sql")
            sw.WriteLine("-- Autor TweetToMDBSQL - Pedro Ficticio, http://www.sitio-ejemplo.example")
            sw.WriteLine("-- Almacena los tweets para lo que desees... Blog, app, etc ...")
            sw.WriteLine("-- ESTRUCTURA --")
            sw.WriteLine("CREATE DATABASE IF NOT EXISTS TweetToMDBSQL;")
            sw.WriteLine("USE TweetToMDBSQL;")
            sw.WriteLine("CREATE TABLE IF NOT EXISTS " & basedato)
            sw.WriteLine(" (")
            sw.WriteLine("id VARCHAR(254),")
            sw.WriteLine("tweet VARCHAR(140),")
            sw.WriteLine("usuario VARCHAR(254),")
            sw.WriteLine("fecha DATETIME,")
            sw.WriteLine("origen VARCHAR(254),")

            ' With the tweet id as the key, INSERT IGNORE makes replaying the appended inserts
            ' harmless, and two posts from the same second are both kept.
            sw.WriteLine("PRIMARY KEY(id)")
            sw.WriteLine(") ENGINE=InnoDB;")
            ' Closed before the second block opens the same path, since a second StreamWriter
            ' would fail to open the file while this one holds it.
            sw.Close()
            sw = Nothing

            Estado.Text = "Creacción de estructura finalizada del fichero " & basedato & ".sql"

        End If

        'En cualquier caso lo rellena o continua, os recuerdo que renombrarlo si no queréis duplicaros.
        If System.IO.File.Exists(Application.StartupPath & "\" & basedato & ".sql") = True Then

            ' The file exists here, either from before or from the block above, so this block runs
            ' on every click.
            Dim rutasql As String
            Dim Avisosn As MsgBoxResult

            MsgBox("Añadiendo datos al fichero de Base de datos MYSQL en " & basedato + ".sql", MsgBoxStyle.Information)
            Dim sw As New IO.StreamWriter(Application.StartupPath & "\" & basedato & ".sql", True)

            ' Each click appends a new header line and a full set of inserts, so the file
            ' accumulates one batch per click.
            sw.WriteLine("-- Registros de la base de datos --")

            For x = 0 To dtvTimeLine.Rows.Count - 1

                fechayS = dtvTimeLine.Rows(x).Cells(0).Value
                ' Custom format: four-digit year and slashes, 24-hour time, then the culture's
                ' AM/PM designator from tt.
                fechayS2 = fechayS.ToString("yyyy/MM/dd HH:mm:ss tt")
                textoS = dtvTimeLine.Rows(x).Cells(1).Value
                fuenteS = dtvTimeLine.Rows(x).Cells(3).Value
                idyS = dtvTimeLine.Rows(x).Cells(2).Value
                AutorS = dtvTimeLine.Rows(x).Cells(4).Value

                ' Apostrophes are already removed from the text here, so the quote escaping in
                ' LiteralMySql only takes effect in the other fields.
                textoS = Microsoft.VisualBasic.Strings.Replace(textoS, "'", "", 1)

                ' The date string comes from the fixed format above and is quoted without
                ' escaping. Text, id, author and source pass through LiteralMySql.
                sql = "INSERT IGNORE into " + basedato + " (fecha, tweet, id, usuario,origen ) VALUES ('" + fechayS2 + "','" + LiteralMySql(textoS) + "','" + LiteralMySql(idyS) + "','" + LiteralMySql(AutorS) + "','" + LiteralMySql(fuenteS) + "');"
                sw.WriteLine(sql)

                Estado.Text = "Fichero " + basedato + ".sql generado con éxito. Ver carpeta."

            Next

            sw.Close()
            sw = Nothing

            'Preguntar si quiere abrirlo para revisarlo ... siempre manejamos datos delicados .. 
            Avisosn = MsgBox("¿ Deseas ver el fichero generado ?", MsgBoxStyle.YesNo)

            If Avisosn = MsgBoxResult.Yes Then
                'Abrir.
                rutasql = Application.StartupPath & "\" & basedato & ".sql"
                Shell("explorer.exe " & rutasql, AppWinStyle.MinimizedFocus)

            End If

        End If

    End Sub

    'Escapa un valor para escribirlo dentro de un literal de texto de MySQL entre comillas simples.
    Private Function LiteralMySql(ByVal valor As String) As String
        ' Nothing becomes an empty string, so a missing cell value writes '' instead of failing.
        If valor Is Nothing Then Return ""
        ' Backslashes must be doubled first; otherwise the backslashes added by the later
        ' replacements would be doubled too. In this order "it's" becomes it\'s, but with
        ' backslashes handled last it would become it\\'s, which ends the literal early. Newline
        ' becomes \n, carriage return \r, NUL \0 and character 26 \Z.
        Return valor.Replace("\", "\\").Replace("'", "\'").Replace(vbNullChar, "\0").Replace(vbLf, "\n").Replace(vbCr, "\r").Replace(ChrW(26).ToString(), "\Z")
    End Function

    ''' <summary>
    ''' Switches between the information panel and the timeline view, hiding one when the other is
    ''' shown. The current Visible state of Informacion decides which way it switches.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        If Informacion.Visible = False Then
            Informacion.Visible = True
            dtvTimeLine.Visible = False
            TPTimeLine.Visible = False
            InfoDobleclic.Visible = False
            CargaA.Visible = False
            favoritos.Visible = False
        Else
            Informacion.Visible = False
            dtvTimeLine.Visible = True
            TPTimeLine.Visible = True
            InfoDobleclic.Visible = True
            CargaA.Visible = True
            favoritos.Visible = True

        End If

    End Sub
End Class
