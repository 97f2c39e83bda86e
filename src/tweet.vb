' Shows one tweet in a window. The constructor stores the tweet's id, author, source, times, text
' and image URL in fields, and the Load handler copies them into the controls. The click handlers
' build twitter.com profile or status addresses from the stored author and id, then open them or
' copy them. Every handler swallows any exception, so a failure leaves the form as it was without
' notice.
Imports TwitterVB2
Imports System.Text.RegularExpressions
Public Class tweet

	Dim foto As Image
	Dim nombre As String
	Dim via As String
	Dim idTweet As String
	Dim app As String
	Dim time As Date
	Dim Timelocal As Date
	Dim tweetmsg As String
	Dim urlimagen As String
	Public p As New Process

	Public Sub New(ByVal id As String, ByVal user As String, ByVal source As String, ByVal createdAt As Date, ByVal localtime As Date, ByVal msg As String, ByVal urlimage As String)

		' The fields are filled before InitializeComponent; the Load handler reads them only
		' later, when the form is shown.
		MyBase.New()
		idTweet = id
		nombre = user
		app = source
		time = createdAt
		Timelocal = localtime
		tweetmsg = msg
		urlimagen = urlimage
		InitializeComponent()

	End Sub

	Private Sub tweet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			FotoForm.ImageLocation = urlimagen
			txtTweet.Text = tweetmsg
			lblHora.Text = time

			txtVia.Text = "Via " + formatear_url(app)
			Me.Text = "Ver Tweet de " + nombre + " (" + idTweet + ")"
		Catch ex As Exception

		End Try

	End Sub

	Private Sub txtTweet_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txtTweet.LinkClicked
		Try
			Dim destino As Uri = enlace_web(e.LinkText)
			If destino IsNot Nothing Then
				p = Process.Start(destino.AbsoluteUri)
			End If
		Catch ex As Exception

		End Try

	End Sub

	Private Function enlace_web(ByVal texto As String) As Uri
		Dim destino As Uri = Nothing
		If Not Uri.TryCreate(texto, UriKind.Absolute, destino) Then
			If texto Is Nothing OrElse texto.Contains(":") OrElse Not Uri.TryCreate(Uri.UriSchemeHttp + "://" + texto, UriKind.Absolute, destino) Then
				Return Nothing
			End If
		End If
		If destino.Scheme = Uri.UriSchemeHttp OrElse destino.Scheme = Uri.UriSchemeHttps Then
			Return destino
		End If
		Return Nothing
	End Function

	Function formatear_url(ByVal texto As String) As String
		' Removes every angle-bracket tag, so "<a href=x>App</a>" becomes "App".
		Dim etiqueta As New Regex("<[^>]*>")
		Dim res As String = etiqueta.Replace(texto, "")
		Return res
	End Function

	Private Sub lblHora_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHora.LinkClicked
		Try
			Dim url As String = "http://twitter.com/" + nombre + "/status/" + idTweet
			Process.Start(url)
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Copies the same status address that the lblHora handler opens.
	''' </summary>
	Private Sub linkCopy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCopy.LinkClicked
		Try
			Dim url As String = "http://twitter.com/" + nombre + "/status/" + idTweet
			Clipboard.SetText(url)
		Catch ex As Exception

		End Try
	End Sub

	Private Sub FotoForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FotoForm.Click
		Try
			Dim url As String = "http://twitter.com/" + nombre
			Process.Start(url)
		Catch ex As Exception

		End Try
	End Sub
End Class
