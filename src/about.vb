''' <summary>
''' Ventana Acerca de: el nombre del programa y su autor, el mismo que firma el fichero MySQL.
''' </summary>
Public Class about

End Class
