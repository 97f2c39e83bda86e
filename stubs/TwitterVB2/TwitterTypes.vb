' Stand-in for the TwitterVB2 library (see README.md): the types that TwitterAPI takes and gives.

Public Enum TwitterParameterNames
    Count
    Page
End Enum

Public Class TwitterParameters
    Inherits Dictionary(Of TwitterParameterNames, Object)
End Class

Public Class TwitterStatus
    Public Property ID As String
    Public Property Text As String
    Public Property Source As String
    Public Property CreatedAt As Date
    Public Property CreatedAtLocalTime As Date
    Public Property User As TwitterUser
End Class

Public Class TwitterUser
    Public Property Name As String
    Public Property ProfileImageUrl As String
End Class

Public Class TwitterOAuth
End Class
