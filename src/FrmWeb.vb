' When the form loads, its browser navigates to a fixed page; any thrown exception shows a message
' box instead.
Imports System


Public Class FrmWeb
    Private Sub FrmWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            WebBrowser1.Navigate("www.author-site.example")

        Catch ex As Exception
            MsgBox("Error in loading the web page.[38]")
        End Try

    End Sub
End Class
