Imports ArtOfTest.WebAii.Core
Imports Xunit

''' <summary>
''' User_Access's choice of policy-change test, and the browser restart of the tests it runs.
''' </summary>
Public Class UserAccessTests

    ''' <summary>
    ''' Each Show launches one more browser on the same page, and the last one launched becomes
    ''' active.
    ''' </summary>
    Private Shared Function Launch(manager As Manager, count As Integer) As Browser()
        Return Enumerable.Range(0, count).Select(Function(i) Show(manager, "http://qa-server.example/ascendantOne/", "<p>Access suite</p>")).ToArray()
    End Function

    ''' <summary>
    ''' Runs the step with a data row that holds only OutofSequence and returns its log.
    ''' </summary>
    Private Shared Function RunPolicyChanges(outOfSequence As String) As String
        Dim test As New User_Access With {.Data = New Dictionary(Of String, String) From {{"OutofSequence", outOfSequence}}}
        Return Logged(AddressOf test.User_Access_CodedStep)
    End Function

    <Fact>
    Public Sub YesRunsTheOutOfSequenceTest()
        Using manager As New Manager()
            Dim opened = Launch(manager, 3)
            Assert.Contains("This is an Out of Sequence Transaction", RunPolicyChanges("Yes"))
            ' The active browser is none of the three launched here, so the step opened a new one;
            ' once that one is closed ActiveBrowser is Nothing, which means the step also closed
            ' all three.
            Assert.DoesNotContain(manager.ActiveBrowser, opened)
            manager.ActiveBrowser.Close()
            Assert.Null(manager.ActiveBrowser)
        End Using
    End Sub

    <Fact>
    Public Sub NoRunsThePolicyChangeTest()
        Using manager As New Manager()
            Dim opened = Launch(manager, 3)
            Dim log = RunPolicyChanges("No")
            Assert.Contains("This is a Policy Change", log)
            Assert.DoesNotContain("Out of Sequence Transaction", log)
            Assert.DoesNotContain(manager.ActiveBrowser, opened)
        End Using
    End Sub

    <Fact>
    Public Sub BlankRunsNeitherTest()
        Using manager As New Manager()
            Dim opened = Launch(manager, 1)
            ' A blank value logs just the label line, and the single browser is still active, so
            ' neither test ran and no browser was restarted.
            Assert.Equal("Out of Sequence: " & Environment.NewLine, RunPolicyChanges(""))
            Assert.Same(opened(0), manager.ActiveBrowser)
        End Using
    End Sub

    <Fact>
    Public Sub CloseBrowserLeavesTheFirstBrowserAndANewOne()
        Using manager As New Manager()
            Dim opened = Launch(manager, 4)
            ' Of the four browsers, only the first is left once the step's new browser is closed,
            ' so the step closed browsers two to four and launched one new browser after the
            ' first.
            Call New PolicyChanges().User_Access_CodedStep1()
            Assert.DoesNotContain(manager.ActiveBrowser, opened)
            manager.ActiveBrowser.Close()
            Assert.Same(opened(0), manager.ActiveBrowser)
        End Using
    End Sub

End Class
