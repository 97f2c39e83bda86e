''' <summary>
''' Declares a Friend class with no members in this body.
''' </summary>
Friend Class url_short

End Class
