' Redirects visitors without a session user id to the forms login page; otherwise it shows that
' id.
Imports System.Web.Security

Partial Class privado_usuarioperfil
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A missing key also matches, since VB compares Nothing as equal to an empty string.
        If Session("idusuario") = "" Then
            FormsAuthentication.RedirectToLoginPage()
        Else
            usuario.Text = Session("idusuario")

        End If
    End Sub



End Class
