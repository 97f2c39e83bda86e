' Stand-in for the TwitterVB2 library and the Twitter REST API (see README.md): no sign-in service
' is rebuilt, and the statuses are read from XML files instead of being requested from Twitter.
Imports System.Globalization
Imports System.IO
Imports System.Xml.Linq

Public Class TwitterAPI

    Private RequestToken As String
    Private Credentials As String()

    Public Property OAuth_Token As String
    Public Property OAuth_TokenSecret As String

    ''' <summary>The link the user would open to authorise this program, naming a new request token.</summary>
    Public Function GetAuthorizationLink(ByVal ConsumerKey As String, ByVal ConsumerSecret As String) As String
        RequestToken = Guid.NewGuid().ToString("N")
        Return "https://api.twitter.com/oauth/authorize?oauth_token=" & RequestToken
    End Function

    ''' <summary>A PIN of digits signs in and gives the access token; anything else, or Cancel's empty text, does not.</summary>
    Public Function ValidatePIN(ByVal PIN As String) As Boolean
        If String.IsNullOrEmpty(PIN) OrElse Not PIN.All(AddressOf Char.IsDigit) Then Return False
        OAuth_Token = RequestToken & "-" & PIN
        OAuth_TokenSecret = Guid.NewGuid().ToString("N")
        Return True
    End Function

    Public Sub AuthenticateWith(ByVal ConsumerKey As String, ByVal ConsumerSecret As String, ByVal Token As String, ByVal TokenSecret As String)
        Credentials = New String() {ConsumerKey, ConsumerSecret, Token, TokenSecret}
    End Sub

    Public Function UserTimeline() As List(Of TwitterStatus)
        Return UserTimeline(New TwitterParameters)
    End Function

    Public Function UserTimeline(ByVal Parameters As TwitterParameters) As List(Of TwitterStatus)
        Return Request("user_timeline.xml", Parameters)
    End Function

    Public Function Favorites(ByVal Parameters As TwitterParameters) As List(Of TwitterStatus)
        Return Request("favorites.xml", Parameters)
    End Function

    ' One page of the statuses in the file, newest first as the file holds them.
    Private Function Request(ByVal Archivo As String, ByVal Parameters As TwitterParameters) As List(Of TwitterStatus)
        If Credentials Is Nothing OrElse String.IsNullOrEmpty(Credentials(2)) Then
            Throw New InvalidOperationException("401 Unauthorized: the request is not signed.")
        End If
        Dim Count As Integer = If(Parameters.ContainsKey(TwitterParameterNames.Count), CInt(Parameters(TwitterParameterNames.Count)), 20)
        Dim Page As Integer = If(Parameters.ContainsKey(TwitterParameterNames.Page), CInt(Parameters(TwitterParameterNames.Page)), 1)
        Dim Carpeta As String = If(Environment.GetEnvironmentVariable("TWITTERVB2_DATA"), AppDomain.CurrentDomain.BaseDirectory)
        Dim Documento As XDocument = XDocument.Load(Path.Combine(Carpeta, Archivo))
        Return Documento.Root.Elements("status").Skip((Page - 1) * Count).Take(Count).Select(AddressOf Leer).ToList()
    End Function

    Private Function Leer(ByVal Status As XElement) As TwitterStatus
        ' created_at as the API gives it: "Tue Dec 15 16:15:23 +0000 2026".
        Dim Fecha As DateTimeOffset = DateTimeOffset.ParseExact(Status.Element("created_at").Value, "ddd MMM dd HH:mm:ss zzz yyyy", CultureInfo.InvariantCulture)
        Dim Usuario As XElement = Status.Element("user")
        Return New TwitterStatus With {
            .ID = Status.Element("id").Value,
            .Text = Status.Element("text").Value,
            .Source = Status.Element("source").Value,
            .CreatedAt = Fecha.UtcDateTime,
            .CreatedAtLocalTime = Fecha.LocalDateTime,
            .User = New TwitterUser With {.Name = Usuario.Element("name").Value, .ProfileImageUrl = Usuario.Element("profile_image_url").Value}}
    End Function

End Class
