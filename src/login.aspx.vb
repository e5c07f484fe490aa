Partial Class login
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Stores the typed name in session and redirects to the profile on a credential match;
    ''' otherwise re-renders this page with a message.
    ''' </summary>
    Protected Sub btningresar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btningresar.Click
        If FormsAuthentication.Authenticate(txtusuario.Text, txtcontrasena.Text) Then
            Session("idusuario") = txtusuario.Text
            Response.Redirect("usuarioperfil.aspx")
        Else
            ' The failed-login test matches this exact text.
            mensaje.Text = "Usuario o contrasena incorrectos"
        End If
    End Sub

End Class
