Imports System.Diagnostics
Imports System.IO
Imports System.Net.Http
Imports System.Threading
Imports Xunit

''' <summary>
''' Starts ./serve.sh from the project's root (the build is done by dotnet test), waits until
''' PanelPruebas.aspx answers, and stops serve.sh with its servers when the tests end.
''' </summary>
Public Class SitioFixture
    Implements IDisposable

    ''' <summary>
    ''' Readiness is polled at this fixed URL, so the tests rely on serve.sh listening on port 8080.
    ''' </summary>
    Public Const Direccion As String = "http://localhost:8080/PanelPruebas.aspx"

    Private ReadOnly servidor As Process

    Public Sub New()
        Dim raiz As String = AppContext.BaseDirectory
        ' Walks up from the test output folder one parent at a time until it finds the folder that
        ' holds serve.sh.
        Do Until File.Exists(Path.Combine(raiz, "serve.sh"))
            raiz = Path.GetDirectoryName(raiz.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        ' serve.sh is named by a relative path, so bash must start in the folder found above.
        servidor = Process.Start(New ProcessStartInfo("bash", "serve.sh") With {.WorkingDirectory = raiz})
        Dim limite As Date = Date.UtcNow.AddMinutes(3)
        Using cliente As New HttpClient()
            ' Polls once a second for up to three minutes. A non-success status just waits again,
            ' and connection failures arrive as AggregateException from .Result and are ignored.
            Do While Date.UtcNow < limite
                If servidor.HasExited Then Throw New InvalidOperationException("serve.sh ended (code " & servidor.ExitCode & ") before PanelPruebas.aspx answered")
                Try
                    If cliente.GetAsync(Direccion).Result.IsSuccessStatusCode Then Return
                Catch ex As AggregateException
                End Try
                Thread.Sleep(1000)
            Loop
        End Using
        ' Stops the script before throwing, because a constructor that fails leaves no fixture for
        ' anyone to dispose.
        Dispose()
        Throw New TimeoutException(Direccion & " did not answer within 3 minutes of starting serve.sh")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If servidor.HasExited Then Return
        ' Sends SIGTERM first so serve.sh can stop its servers. If it is still running after 20
        ' seconds, the whole process tree is killed.
        Process.Start("kill", "-TERM " & servidor.Id).WaitForExit()
        If Not servidor.WaitForExit(20000) Then servidor.Kill(True)
    End Sub
End Class

''' <summary>
''' Tests marked Collection("Sitio") share one SitioFixture, so the site starts once and those tests
''' run one after another.
''' </summary>
<CollectionDefinition("Sitio")>
Public Class SitioCollection
    Implements ICollectionFixture(Of SitioFixture)
End Class
