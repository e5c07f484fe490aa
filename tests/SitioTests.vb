Imports System.Net
Imports System.Net.Http
Imports System.Threading
Imports Xunit

' Starts the site with run.sh as a user would, and stops its whole process tree afterwards.
Public Class Sitio
    Implements IDisposable

    Public Const Url As String = "http://127.0.0.1:8080/"
    Private ReadOnly servidor As Process

    Public Sub New()
        servidor = Process.Start("bash", IO.Path.Combine(AppContext.BaseDirectory, "../../../../run.sh"))
        Dim cliente = NuevoCliente()
        For intento = 1 To 180
            Try
                If cliente.GetAsync(Url & "usuarioperfil.aspx").Result.StatusCode <> HttpStatusCode.BadGateway Then Return
            Catch ex As AggregateException
            End Try
            Thread.Sleep(1000)
        Next
        Dispose()
        Throw New TimeoutException("run.sh did not serve " & Url)
    End Sub

    Public Shared Function NuevoCliente() As HttpClient
        Return New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(Url)}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        servidor.Kill(True)
        servidor.WaitForExit()
    End Sub
End Class

Public Class SitioTests
    Implements IClassFixture(Of Sitio)

    <Fact>
    Public Sub SinSesionElPerfilLlevaAlLogin()
        Dim respuesta = Sitio.NuevoCliente().GetAsync("usuarioperfil.aspx").Result
        Assert.Equal(HttpStatusCode.Found, respuesta.StatusCode)
        Assert.Equal("/login.aspx", respuesta.Headers.Location.OriginalString)
    End Sub
End Class
