' Starts the site with run.sh as a user would, and stops its whole process tree afterwards.
Public Class Sitio
    Implements IDisposable

    ''' <summary>
    ''' Every client from NuevoCliente uses this as its base address.
    ''' </summary>
    Public Const Url As String = "http://127.0.0.1:8080/"
    Private ReadOnly servidor As Process

    Public Sub New()
        ' Finds run.sh four directories above the test output folder.
        servidor = Process.Start("bash", IO.Path.Combine(AppContext.BaseDirectory, "../../../../run.sh"))
        Dim cliente = NuevoCliente()
        ' Polls about once a second for up to 180 attempts; a 502 or a failed connection means not
        ' ready yet, and any other status ends the wait.
        For intento = 1 To 180
            Try
                If cliente.GetAsync(Url & "usuarioperfil.aspx").Result.StatusCode <> HttpStatusCode.BadGateway Then Return
            Catch ex As AggregateException
            End Try
            Thread.Sleep(1000)
        Next
        ' Kills the started processes before the timeout is thrown.
        Dispose()
        Throw New TimeoutException("run.sh did not serve " & Url)
    End Sub

    Public Shared Function NuevoCliente() As HttpClient
        ' Redirects are not followed, so tests can check the 302 and its Location; each client has
        ' its own cookies, hence its own session.
        Return New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(Url)}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill(True) ends run.sh and everything it launched, then waits for exit.
        servidor.Kill(True)
        servidor.WaitForExit()
    End Sub
End Class

''' <summary>
''' xUnit creates one Sitio shared by this class's tests and disposes it after them.
''' </summary>
Public Class SitioTests
    Implements IClassFixture(Of Sitio)

    <Fact>
    Public Sub SinSesionElPerfilLlevaAlLogin()
        ' A fresh client has no session cookie.
        Dim respuesta = Sitio.NuevoCliente().GetAsync("usuarioperfil.aspx").Result
        Assert.Equal(HttpStatusCode.Found, respuesta.StatusCode)
        Assert.Equal("/login.aspx", respuesta.Headers.Location.OriginalString)
    End Sub

    ' Posts the login form back with its __VIEWSTATE and __EVENTVALIDATION, as a browser does.
    Private Shared Function Ingresar(cliente As HttpClient, usuario As String, contrasena As String) As HttpResponseMessage
        Dim formulario = cliente.GetStringAsync("login.aspx").Result
        Dim campos As New Dictionary(Of String, String) From {
            {"txtusuario", usuario}, {"txtcontrasena", contrasena}, {"btningresar", "Ingresar"}}
        ' Copies hidden fields only when their markup has name, id and value in that order.
        For Each oculto As Match In Regex.Matches(formulario, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            campos(oculto.Groups(1).Value) = oculto.Groups(2).Value
        Next
        Return cliente.PostAsync("login.aspx", New FormUrlEncodedContent(campos)).Result
    End Function

    <Fact>
    Public Sub ElUsuarioIngresaYVeSuNombreEnElPerfil()
        Dim cliente = Sitio.NuevoCliente()
        Dim respuesta = Ingresar(cliente, "admin", "admin")
        Assert.Equal(HttpStatusCode.Found, respuesta.StatusCode)
        Assert.Equal("/usuarioperfil.aspx", respuesta.Headers.Location.OriginalString)
        ' The same client resends the session cookie set by the login response.
        Assert.Contains("<span id=""usuario"">admin</span>", cliente.GetStringAsync("usuarioperfil.aspx").Result)
    End Sub

    <Fact>
    Public Sub ContrasenaIncorrectaQuedaEnElLoginSinSesion()
        Dim cliente = Sitio.NuevoCliente()
        Dim respuesta = Ingresar(cliente, "admin", "incorrecta")
        ' 200 instead of 302 means the page re-rendered rather than redirecting.
        Assert.Equal(HttpStatusCode.OK, respuesta.StatusCode)
        Assert.Contains("<span id=""mensaje"">Usuario o contrasena incorrectos</span>", respuesta.Content.ReadAsStringAsync().Result)
        ' Still being redirected shows the failed login left no session user.
        Assert.Equal("/login.aspx", cliente.GetAsync("usuarioperfil.aspx").Result.Headers.Location.OriginalString)
    End Sub
End Class
