Imports System.IO

''' <summary>One test a job of the main window, then the rules that the jobs rest on.</summary>
Public Class PrincipalTests

    <Fact>
    Public Sub SignIn_PinOfDigitsShowsTheTimeline_CancelLeavesSignedOut()
        ' Entrar answers the PIN dialog with digits only, the kind of PIN that ValidatePIN
        ' accepts, so sign-in succeeds.
        Using v As New Ventana
            v.Entrar()
            Assert.True(v.Form.TPTimeLine.Visible AndAlso v.Form.Carga.Visible AndAlso v.Form.CargaA.Visible AndAlso v.Form.favoritos.Visible)
            Assert.Equal("Estado actual: Acceso válido.", v.Form.Estado.Text)
        End Using
        Using v As New Ventana
            ' The answer is queued before the click because PerformClick does not return while the
            ' dialog is open; Cancel must leave the button enabled and Carga hidden.
            v.Responder(Ventana.Pulsar("Cancel"))
            v.Form.btnOauth.PerformClick()
            Assert.True(v.Respondido)
            Assert.True(v.Form.btnOauth.Enabled)
            Assert.False(v.Form.Carga.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Timeline_LoadsAPageAClickAndEnds_OutsideUtcToo()
        ' Paging ends when a page adds nothing new; the dates it compares must be in one zone.
        Dim zona = Environment.GetEnvironmentVariable("TZ")
        ' On Unix, TZ sets the local zone, and ClearCachedData makes TimeZoneInfo.Local read it
        ' again. Madrid in December is UTC+1, so the newest status, 16:15:23 UTC, shows as
        ' 17:15:23 in the first cell.
        Environment.SetEnvironmentVariable("TZ", "Europe/Madrid")
        TimeZoneInfo.ClearCachedData()
        Try
            ' With 25 statuses and the default page size of 20, page 1 gives 20, page 2 gives the
            ' last 5, and page 3 is empty.
            Using v As New Ventana(25)
                v.Entrar()
                v.Form.Carga.PerformClick()
                Assert.Equal(20, v.Filas().Count)
                Dim celdas = v.Filas()(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray()
                ' Row 0 is the newest status, i = 0 in Escribir: id 1000 + 25 - 0 = 1025 and text
                ' "Tweet 25". The cells hold the local date, text, ID, source, user name, UTC date
                ' and image URL.
                Assert.Equal(New Object() {New Date(2026, 12, 15, 17, 15, 23), "Tweet 25", "1025", "<a href=""http://example.invalid/"" rel=""nofollow"">Cliente</a>",
                                           "Usuario", New Date(2026, 12, 15, 16, 15, 23), "http://example.invalid/foto.png"}, celdas)
                v.Form.Carga.PerformClick()
                Assert.Equal(25, v.Filas().Count)
                Assert.Equal("Procesando 25 tweets. Pagina 2. Acción finalizada.", v.Form.Estado.Text)
                ' The third click reads an empty page that adds nothing, so loading ends with the
                ' total of 25.
                v.Form.Carga.PerformClick()
                Assert.Equal("Proceso finalizado. Tweets Totales leidos: 25", v.Form.Estado.Text)
            End Using
        Finally
            ' The zone is put back and the cache cleared again so that later tests run in the
            ' machine's own zone.
            Environment.SetEnvironmentVariable("TZ", zona)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Public Sub Timeline_FailedRequestEndsTheLoad()
        Using v As New Ventana
            v.Entrar()
            ' Without the file, XDocument.Load in Request throws. The load must then end with the
            ' interruption message and an empty grid, while the user stays signed in (btnOauth
            ' disabled).
            File.Delete(Path.Combine(v.Carpeta, "user_timeline.xml"))
            v.Form.Carga.PerformClick()
            Assert.Equal("Proceso finalizado por interrupción. Tweets Totales leidos: 0", v.Form.Estado.Text)
            Assert.False(v.Form.btnOauth.Enabled)
            Assert.Empty(v.Filas())
        End Using
    End Sub

    <Fact>
    Public Sub Favourites_CheckingEmptiesTheGridAndCargaLoadsThem()
        ' Three favourites are written, newest first: Favorito 3, 2, 1.
        Using v As New Ventana(25, 3)
            v.Entrar()
            v.Form.Carga.PerformClick()
            ' Checking the box empties the grid before anything is loaded, so the favourites below
            ' are not mixed with the 20 timeline rows.
            v.Form.favoritos.Checked = True
            Assert.Empty(v.Filas())
            v.Form.Carga.PerformClick()
            Assert.Equal({"Favorito 3", "Favorito 2", "Favorito 1"}, v.Filas().Select(Function(f) f.Cells(1).Value))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticLoading_PagesUntilItEnds_StopEndsItEarlier()
        Using v As New Ventana(25)
            v.Entrar()
            ' A 20 ms interval lets the timer read pages 1, 2 and the empty page 3 quickly.
            ' Esperar then waits until loading has stopped the timer by itself.
            v.Form.Timer1.Interval = 20
            v.Form.CargaA.Checked = True
            Ventana.Esperar(Function() Not v.Form.Timer1.Enabled)
            Assert.Equal(25, v.Filas().Count)
            Assert.Equal("Proceso finalizado. Tweets Totales leidos: 25", v.Form.Estado.Text)
        End Using
        Using v As New Ventana(25)
            v.Entrar()
            ' A 200 ms interval leaves time to see the first 20 rows and press Bparada before page
            ' 2 arrives.
            v.Form.Timer1.Interval = 200
            v.Form.CargaA.Checked = True
            Ventana.Esperar(Function() v.Filas().Count = 20)
            v.Form.Bparada.PerformClick()
            Assert.False(v.Form.Timer1.Enabled)
            Assert.Equal("Se ha parado el proceso automatico.", v.Form.Estado.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearingTweets_EmptiesTheGridAndStartsAgainAtPageOne()
        Using v As New Ventana(25)
            v.Entrar()
            v.Form.Carga.PerformClick()
            v.Form.Carga.PerformClick()
            ' After two clicks all 25 tweets are in the grid. Clearing them must also reset
            ' paging, so the next click reads page 1 again and starts with "Tweet 25", not an
            ' empty page 3.
            v.Form.ToolStripTextBox1.PerformClick()
            Assert.Empty(v.Filas())
            v.Form.Carga.PerformClick()
            Assert.Equal(20, v.Filas().Count)
            Assert.Equal("Tweet 25", v.Filas()(0).Cells(1).Value)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClick_ShowsTheTweetDetails()
        ' Three statuses give rows Tweet 3, Tweet 2, Tweet 1. Row 1 is i = 1: id 1002, created
        ' 15:15:23 UTC.
        Using v As New Ventana(3)
            v.Entrar()
            v.Form.Carga.PerformClick()
            v.Form.dtvTimeLine.CurrentCell = v.Filas()(1).Cells(1)
            Dim visto As String() = Nothing
            ' The details window opens modally, so its fields are read and it is closed from the
            ' timer answer while the double-click call is still running.
            v.Responder(Sub(f)
                            Dim t = DirectCast(f, tweet)
                            visto = {t.txtTweet.Text, t.lblHora.Text, t.txtVia.Text, t.Text}
                            t.Close()
                        End Sub)
            ' OnCellDoubleClick is protected, so reflection raises the double-click for column 1,
            ' row 1, which has no public trigger.
            Ventana.Privado(v.Form.dtvTimeLine, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 1))
            ' The time is expected as the UTC creation time turned into local time, and the title
            ' names the user and the ID.
            Assert.Equal({"Tweet 2", CStr(New Date(2026, 12, 15, 15, 15, 23).ToLocalTime()), "Via Cliente", "Ver Tweet de Usuario (1002)"}, visto)
        End Using
    End Sub

    <Fact>
    Public Sub CopyLink_PutsTheTweetUrlOnTheClipboard()
        Using t As New tweet("1002", "Usuario", "web", Date.Now, Date.Now, "texto", "")
            t.Show()
            Clipboard.Clear()
            ' OnLinkClicked is protected, so it is called by reflection with the label's first
            ' link.
            Ventana.Privado(t.linkCopy, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(t.linkCopy.Links(0)))
            Assert.Equal("http://twitter.com/Usuario/status/1002", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub ClickedLink_OnlyWebAddressesAreOpened()
        Using t As New tweet("1", "Usuario", "web", Date.Now, Date.Now, "texto", "")
            ' enlace_web returns a Uri, or Nothing for a rejected text; the ?. turns Nothing into
            ' a null string.
            Dim destino = Function(texto As String) CType(Ventana.Privado(t, "enlace_web", texto), Uri)?.AbsoluteUri
            Assert.Equal("http://example.com/a", destino("http://example.com/a"))
            Assert.Equal("https://example.com/", destino("https://example.com"))
            Assert.Equal("http://www.example.com/ruta", destino("www.example.com/ruta"))
            ' File, mail and script schemes are not web addresses, so nothing is opened for them.
            Assert.Null(destino("file:///etc/passwd"))
            Assert.Null(destino("mailto:alguien@example.com"))
            Assert.Null(destino("javascript:alert(1)"))
        End Using
    End Sub

    <Fact>
    Public Sub MySqlScript_StructureOnceAndAnInsertARowEachClick()
        ' The scripts are named after their table and written to the program folder, not to
        ' Ventana's temporary one, so they are deleted in Finally.
        Dim archivo = Function(nombre As String) Path.Combine(Application.StartupPath, nombre & ".sql")
        Try
            Using v As New Ventana(2, 1)
                v.Entrar()
                v.Form.Carga.PerformClick()
                Dim hoy = New Date(2026, 1, 2, 3, 4, 5)
                ' A hand-added row whose text has an apostrophe, a backslash, NUL, CR, LF and
                ' character 26, which must be escaped in a MySQL string.
                v.Form.dtvTimeLine.Rows.Add(hoy, "O'Neil \ x" & vbNullChar & vbCr & vbLf & ChrW(26), "9", "web", "Usuario", hoy, "")
                ' The first export answers three dialogs and the second only two; the test expects
                ' the table structure to be written only once.
                v.Responder(Ventana.Pulsar("OK"), Ventana.Pulsar("OK"), Ventana.Pulsar("No"))
                v.Form.BSQL.PerformClick()
                v.Responder(Ventana.Pulsar("OK"), Ventana.Pulsar("No"))
                v.Form.BSQL.PerformClick()
                Assert.True(v.Respondido)
                Dim lineas = File.ReadAllLines(archivo("lostweets"))
                Assert.Single(lineas, Function(l) l = "CREATE TABLE IF NOT EXISTS lostweets")
                ' Two exports of 3 rows each (2 loaded and 1 added) give 6 INSERT lines.
                Assert.Equal(6, lineas.Count(Function(l) l.StartsWith("INSERT IGNORE into lostweets ")))
                ' The expected text drops the apostrophe, doubles the backslash and writes NUL,
                ' CR, LF and character 26 as \0, \r, \n and \Z.
                Assert.Contains(lineas, Function(l) l.Contains(",'ONeil \\ x\0\r\n\Z','9',"))

                v.Form.favoritos.Checked = True
                v.Form.Carga.PerformClick()
                v.Responder(Ventana.Pulsar("OK"), Ventana.Pulsar("OK"), Ventana.Pulsar("No"))
                v.Form.BSQL.PerformClick()
                Assert.Contains("INSERT IGNORE into favoritos ", File.ReadAllText(archivo("favoritos")))
            End Using
        Finally
            File.Delete(archivo("lostweets"))
            File.Delete(archivo("favoritos"))
        End Try
    End Sub

    <Fact>
    Public Sub AccessStore_AnswerNoStoresNothing()
        Using v As New Ventana
            v.Entrar()
            v.Form.Carga.PerformClick()
            ' Never Yes here: Mono has no OLE DB, and a finalized OleDbConnection ends the test host.
            v.Responder(Ventana.Pulsar("No"))
            ' Answering No must write nothing, so no Mistweets.txt appears in the program folder.
            v.Form.BMDB.PerformClick()
            Assert.True(v.Respondido)
            Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Mistweets.txt")))
            Assert.Equal(64, v.Form.getWindowsRunningMode())
        End Using
    End Sub

    <Fact>
    Public Sub BaseAndFolder_AreHandedToExplorer()
        Dim ruta = Environment.GetEnvironmentVariable("PATH")
        Using v As New Ventana
            Dim registro = Path.Combine(v.Carpeta, "explorer.log")
            ' A shell script named explorer.exe that appends its arguments to explorer.log, one
            ' line for each launch.
            File.WriteAllText(Path.Combine(v.Carpeta, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$*"" >> '" & registro & "'" & vbLf)
            Process.Start("chmod", "+x " & Path.Combine(v.Carpeta, "explorer.exe")).WaitForExit()
            ' With the temporary folder first in PATH, starting explorer.exe finds this script.
            Environment.SetEnvironmentVariable("PATH", v.Carpeta & ":" & ruta)
            Try
                v.Entrar()
                ' PerformClick does nothing on a hidden item, so verbase is shown first.
                v.Form.verbase.Visible = True
                v.Responder(Ventana.Pulsar("OK"))
                v.Form.verbase.PerformClick()
                ' The launched process runs on its own, so the test waits for the log file instead
                ' of reading it at once.
                Ventana.Esperar(Function() File.Exists(registro))
                v.Responder(Ventana.Pulsar("OK"))
                v.Form.Bcarpeta.PerformClick()
                Ventana.Esperar(Function() File.ReadAllLines(registro).Length = 2)
                ' The first launch is given the .mdb path, built with a backslash, and the second
                ' the program folder.
                Assert.Equal({Application.StartupPath & "\Mistweets.mdb", Application.StartupPath}, File.ReadAllLines(registro))
            Finally
                Environment.SetEnvironmentVariable("PATH", ruta)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub InformationPanelSwapsWithTheTimeline_AboutOpensFromItsMenu()
        Using v As New Ventana
            v.Entrar()
            ' The same menu item swaps the information panel and the timeline each time it is
            ' clicked.
            v.Form.ToolStripMenuItem2.PerformClick()
            Assert.True(v.Form.Informacion.Visible)
            Assert.False(v.Form.TPTimeLine.Visible)
            v.Form.ToolStripMenuItem2.PerformClick()
            Assert.False(v.Form.Informacion.Visible)
            Assert.True(v.Form.TPTimeLine.Visible)
            ' About is opened twice. Each time exactly one about window must be open, and it is
            ' closed before the next click.
            For vez = 1 To 2
                v.Form.AcercaDeToolStripMenuItem1.PerformClick()
                Dim ventana = Application.OpenForms.OfType(Of about)().Single()
                Assert.True(ventana.Visible)
                ventana.Close()
            Next
        End Using
    End Sub

End Class
