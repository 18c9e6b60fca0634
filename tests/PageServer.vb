Imports ArtOfTest.WebAii.Core
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Http
Imports Microsoft.Extensions.Logging
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Serves the tests' pages on 127.0.0.1 by path and query, whatever host the browser asked for,
''' and points the browsers' host names at it through WEBAII_HOST_RULES.
''' </summary>
Public Module PageServer

    Private ReadOnly Served As New Concurrent.ConcurrentDictionary(Of String, String)
    Private _app As WebApplication

    Public Sub Serve(address As String, html As String)
        If _app Is Nothing Then
            Dim builder = WebApplication.CreateBuilder()
            builder.Logging.ClearProviders()
            _app = builder.Build()
            _app.Urls.Add("http://127.0.0.1:0")
            RunExtensions.Run(_app, Function(context)
                                        Dim page As String = Nothing
                                        If Not Served.TryGetValue(context.Request.Path.Value & context.Request.QueryString.Value, page) Then
                                            context.Response.StatusCode = 404
                                            Return Task.CompletedTask
                                        End If
                                        context.Response.ContentType = "text/html"
                                        Return context.Response.WriteAsync(page)
                                    End Function)
            _app.StartAsync().Wait()
            Environment.SetEnvironmentVariable("WEBAII_HOST_RULES", "MAP * " & New Uri(_app.Urls.First()).Authority)
        End If
        Served(New Uri(address).PathAndQuery) = html
    End Sub

    ''' <summary>
    ''' Serves the page, then shows it in a new browser of the manager.
    ''' </summary>
    Public Function Show(manager As Manager, address As String, html As String) As Browser
        Serve(address, html)
        manager.LaunchNewBrowser()
        manager.ActiveBrowser.NavigateTo(address)
        Return manager.ActiveBrowser
    End Function

End Module

Public Module TestLog

    ''' <summary>
    ''' What the action writes to the test log, which is standard output.
    ''' </summary>
    Public Function Logged(action As Action) As String
        Dim output = System.Console.Out, log As New IO.StringWriter()
        System.Console.SetOut(log)
        Try
            action()
        Finally
            System.Console.SetOut(output)
        End Try
        Return log.ToString()
    End Function

End Module
