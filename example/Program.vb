' The test runner's part: runs one test, loaded by its .tstest path, on one bound data row.
Imports System.Reflection
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Design

Module Program

    ''' <summary>
    ''' Arguments: "folder\Test.tstest", then addresses (one browser each) and column=value pairs.
    ''' </summary>
    Sub Main(args As String())
        Using manager As New Manager()
            Dim runner As New BaseWebAiiTest With {.Data = New Dictionary(Of String, String)}
            For Each argument In args.Skip(1)
                If argument.Contains("://") Then
                    manager.LaunchNewBrowser()
                    manager.ActiveBrowser.NavigateTo(argument)
                Else
                    Dim pair = argument.Split("="c, 2)
                    runner.Data(pair(0)) = pair(1)
                End If
            Next
            Assembly.Load("App")
            runner.ExecuteTest(args(0))
        End Using
    End Sub

End Module
