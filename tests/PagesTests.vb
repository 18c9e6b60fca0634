Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.Core
Imports Xunit

''' <summary>
''' The page objects, reached through a test class's Pages as the runner joins them.
''' </summary>
Public Class PagesTests

    ''' <summary>
    ''' The address of the runtime page; the frame tests append a session id and an Action query to
    ''' it.
    ''' </summary>
    Private Const Runtime = "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx"

    <Fact>
    Public Sub TopLevelControlIsFoundOnItsPageAndNothingOnAnother()
        Using manager As New Manager()
            ' A select and an input share the name FilterPolicyNumber, and the select comes first
            ' in the document, so returning the input with id "filter" shows the lookup depends on
            ' more than the name.
            Show(manager, "http://qa-server.example/ascendantOne/AODiaryNet/AODiary.aspx?ax=GenericPage&fx=PolicyTab&sx=CD1B4AE5-3F0D-400B-BA34-2756F83F9353",
                 "<select name=FilterPolicyNumber></select><input name=FilterPolicyNumber id=filter>")
            ' PolicyInfo is given no manager, so it falls back to Manager.Current, which is the
            ' manager made by this Using.
            Dim pages = New PolicyInfo().Pages
            Assert.Equal("filter", pages.JALRITOPolicyList.FilterPolicyNumberText.BaseElement.GetDomAttribute("id"))

            Serve("http://qa-server.example/other", "<p>No filter here</p>")
            manager.ActiveBrowser.NavigateTo("http://qa-server.example/other")
            ' The same Pages object is read again after navigating away, so a Nothing here shows
            ' that the property searches the current document on each read rather than keeping the
            ' element it found first.
            Assert.Null(pages.JALRITOPolicyList.FilterPolicyNumberText)
        End Using
    End Sub

    <Fact>
    Public Sub ClauseValueKeepsEveryCharacterAfterTheFirstEqualsSign()
        Using manager As New Manager()
            ' Both radios share a name, and their values contain "=", so they can be told apart
            ' only if everything after a clause's first "=" is kept as its value, e.g.
            ' "AOLogin/AOLogin.aspx?System=QuoteAccess".
            Show(manager, "http://qa-server.example/ascendantOne/",
                 "<input type=radio name=Choices value='AOLogin/AOLogin.aspx?System=UserAccess'>" &
                 "<input type=radio name=Choices value='AOLogin/AOLogin.aspx?System=QuoteAccess' id=quote>")
            Assert.Equal("quote", New QuoteAccess().Pages.JALRITOAccessSuitePolicy.ChoicesRadio.BaseElement.GetDomAttribute("id"))
        End Using
    End Sub

    <Fact>
    Public Sub FramedControlIsFoundByNameInsideTheRecordedFrameOnly()
        Using manager As New Manager()
            Dim session = "?SessionId=14F39F32-AA03-4EE0-A41C-B3B65A771358"
            ' Frame pages are served before Show, so they already exist when the browser loads the
            ' iframes.
            Serve("http://qa-server.example/ascendantOne/AORuntime/Other.aspx" & session & "&Action=Start", "<select name=Company id=elsewhere></select>")
            Serve(Runtime & session & "&Action=Start", "<select name=Company id=framed></select>")
            ' Both iframes are named visibleFrame, and a Company select appears in the outer page
            ' and in each frame; only the frame whose src base is the runtime page holds "framed",
            ' so matching by name alone would land in Other.aspx.
            Show(manager, Runtime & session & "&Root=Quote&Action=Frame",
                 "<select name=Company id=outer></select>" &
                 $"<iframe name=visibleFrame src='http://qa-server.example/ascendantOne/AORuntime/Other.aspx{session}&Action=Start'></iframe>" &
                 $"<iframe name=visibleFrame src='{Runtime}{session}&Action=Start'></iframe>")
            Dim company = New QuoteAccess().Pages.CreateQuote.FrameVisibleFrame.CompanySelect
            Assert.Equal("framed", company.BaseElement.GetDomAttribute("id"))
        End Using
    End Sub

    ''' <summary>
    ''' A frame on a recorded host whose form1 follows an input and holds 40 buttons b0 to b39.
    ''' </summary>
    Private Shared Function ShowBrokeragePage(manager As Manager) As Pages.PLBrokerageMiscellaneous0Page.FrameVisibleFrameFrame
        ' The frame lives on another host; WEBAII_HOST_RULES maps every host to the local server,
        ' and Serve keys pages by path and query, so the host does not matter.
        Dim frame = "http://appserver.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=36F33681-C83D-472E-B567-BA151D288FD9&Action=Start"
        ' The input placed before form1 would shift a count taken over the whole frame document by
        ' one, and the outer page's own form1 holds a different input, so getting b31 shows the
        ' position is counted inside the frame's form1.
        Serve(frame, "<input name=before><form name=form1>" &
              String.Concat(Enumerable.Range(0, 40).Select(Function(i) $"<input type=button name=b{i}>")) & "</form>")
        Show(manager, Runtime & "?SessionId=36F33681-C83D-472E-B567-BA151D288FD9&Root=Policy&Action=Frame",
             $"<form name=form1><input name=outer></form><iframe name=visibleFrame src='{frame}'></iframe>")
        Return New PolicyInfo().Pages.PLBrokerageMiscellaneous0.FrameVisibleFrame
    End Function

    <Fact>
    Public Sub TagIndexPicksTheInputByPositionInsideForm1()
        Using manager As New Manager()
            Assert.Equal("b31", ShowBrokeragePage(manager).BackButton.BaseElement.GetDomAttribute("name"))
        End Using
    End Sub

    <Fact>
    Public Sub ExpressionFindsTheSameElementAsItsProperty()
        Using manager As New Manager()
            Dim frame = ShowBrokeragePage(manager)
            ' Selenium element wrappers compare equal when they refer to the same DOM element, so
            ' this checks that the exposed expression and the property find the same button.
            Dim found = frame.Find.ByExpression(Of HtmlInputButton)(frame.Expressions.BackButton)
            Assert.Equal(frame.BackButton.BaseElement, found.BaseElement)
        End Using
    End Sub

    <Fact>
    Public Sub TextContentMatchesTheWholeTextOnly()
        Using manager As New Manager()
            Dim frame = "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=614A6CA9-9B80-4077-8B39-67FB0AEC971E&Action=Start"
            ' One cell holds the identifier plus more text and comes first; a textcontent clause
            ' becomes an XPath test of the whole string value, so only the exact cell matches.
            Serve(frame, "<table><tr><td id=longer>QMPL-00001011 renewed</td><td id=whole>QMPL-00001011</td></tr></table>")
            Show(manager, Runtime & "?SessionId=614A6CA9-9B80-4077-8B39-67FB0AEC971E&Root=Quote&Action=Frame", $"<iframe name=visibleFrame src='{frame}'></iframe>")
            Dim cell = New QuoteAccess().Pages.HawaiiTestMiscellaneous6.FrameVisibleFrame.PolicyIdentifier
            Assert.Equal("whole", cell.BaseElement.GetDomAttribute("id"))
        End Using
    End Sub

    <Fact>
    Public Sub ScreenWhoseFrameNeverComesFailsNamingTheFrame()
        Using manager As New Manager()
            Dim frame = "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=05525CA9-ABE1-4D71-9FF7-31FFD10267C4&Action=Start"
            Serve(frame, "<input id=Identifier>")
            ' The only iframe is named hiddenFrame, so no visibleFrame ever loads.
            Show(manager, Runtime & "?SessionId=05525CA9-ABE1-4D71-9FF7-31FFD10267C4&Root=Policy&Action=Frame", $"<iframe name=hiddenFrame src='{frame}'></iframe>")
            Dim failure = Assert.Throws(Of TimeoutException)(Function() New PolicyInfo().Pages.HawaiiTestMiscellaneous9.FrameVisibleFrame)
            ' The message must name the missing frame, as the TimeoutException built in
            ' WaitForFrame does through FrameInfo's text.
            Assert.Contains("visibleFrame", failure.Message)
        End Using
    End Sub

End Class
