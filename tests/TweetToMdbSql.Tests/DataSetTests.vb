Imports System.IO

Public Class DataSetTests

    <Fact>
    Public Sub TypedRows_SurviveWriteXmlAndReadXml_FechaIsUnique()
        ' The one timestamp is shared by every row in both data sets, so the test also shows that
        ' rows in different tables, or in different data sets, may share a Fecha.
        Dim fecha = New Date(2026, 12, 15, 16, 15, 23)

        Dim uno As New MisTweetsDataSet1
        uno.LosTweets.AddLosTweetsRow(7, "Hola", "Usuario", fecha, "web")
        uno.Favoritos.AddFavoritosRow(8, "Favorito", "Otra", fecha, "web")
        ' A second LosTweets row with the same Fecha is refused with ConstraintException, so only
        ' the first row is written out and copiaUno.LosTweets(0) below is that row.
        Assert.Throws(Of ConstraintException)(Sub() uno.LosTweets.AddLosTweetsRow(9, "Otro", "Usuario", fecha, "web"))
        Dim copiaUno As New MisTweetsDataSet1
        copiaUno.ReadXml(New StringReader(Xml(uno)))
        Dim fila = copiaUno.LosTweets(0)
        Assert.Equal({"7", "Hola", "Usuario", fecha.ToString(), "web"}, {fila.ID.ToString(), fila.Tweet, fila.Usuario, fila.Fecha.ToString(), fila.Origen})
        Assert.Equal("Favorito", copiaUno.Favoritos(0).Tweet)

        Dim dos As New MisTweetsDataSet2
        ' In the second data set the ID is a String, and the 19-digit value must come back from
        ' the XML text unchanged.
        dos.LosTweets.AddLosTweetsRow("1000000000000000025", "Hola", "Usuario", fecha, "web")
        dos.Favoritos.AddFavoritosRow("1000000000000000026", "Favorito", "Otra", fecha, "web")
        Dim copiaDos As New MisTweetsDataSet2
        copiaDos.ReadXml(New StringReader(Xml(dos)))
        Assert.Equal("1000000000000000025", copiaDos.LosTweets(0).ID)
        Assert.Equal(fecha, copiaDos.Favoritos(0).Fecha)
        Assert.Equal("Otra", copiaDos.Favoritos(0).Usuario)
    End Sub

    ''' <summary>
    ''' WriteXml to a TextWriter writes the rows without the schema, so ReadXml relies on the
    ''' columns and constraints of the fresh typed data set that reads them.
    ''' </summary>
    Private Shared Function Xml(ByVal datos As DataSet) As String
        Dim escritor As New StringWriter
        datos.WriteXml(escritor)
        Return escritor.ToString()
    End Function

End Class
