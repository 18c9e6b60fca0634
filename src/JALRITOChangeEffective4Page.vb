' Maps pages and framed forms of a web application onto WebAii page objects, so tests can reach
' each control through a property. Every page class passes the URL and Find from its constructor
' to its base class. Each element property calls Get with a fixed list of attribute clauses and
' wraps the match in a typed HTML control. Each nested ExpressionDefinitions repeats those same
' clauses as HtmlFindExpression fields, so a test can search or wait on the same criteria without
' fetching the control, and the two copies must be edited together. Pages whose controls sit
' inside a frame keep the browser taken from their Find and wait for the frame before searching in
' it.
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.TestTemplates
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.PageObjects

Partial Public Class Pages

    Partial Public Class JALRITOChangeEffective4Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Partial Public Class ExpressionDefinitions

            ''' <summary>
            ''' The clauses of an HtmlFindExpression are combined, so an element matches only when
            ''' every clause holds: here it must be a select element and also carry the name Reason.
            ''' </summary>
            Public ReasonSelect As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=Reason", "tagname=select")

            Public CancellationMethodSelect As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=CancellationMethod", "tagname=select")

            ''' <summary>
            ''' The tag clause is part of the match, so an element named Description with any tag
            ''' other than textarea is not found by this expression.
            ''' </summary>
            Public DescriptionTextArea As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=Description", "tagname=textarea")

            ''' <summary>
            ''' The scheduled date is spread over three controls: month and day are selects, while
            ''' the year is a free input. A test that sets a date has to fill all three.
            ''' </summary>
            Public ScheduledMonthSelect As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=ScheduledMonth", "tagname=select")

            Public ScheduledDaySelect As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=ScheduledDay", "tagname=select")

            ''' <summary>
            ''' The clauses are in a different order from its neighbours. This changes nothing,
            ''' because every clause must hold whatever its position.
            ''' </summary>
            Public ScheduledYearText As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("tagname=input", "name=ScheduledYear")

            Public BtnSubmitButton As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=btnSubmit", "tagname=input")
        End Class
    End Class

    ''' <summary>
    ''' Page offering a set of radio choices and a continue button. Each radio's value is a path
    ''' carrying a different System parameter, so the value is what tells the choices apart.
    ''' </summary>
    Public Class JALRITOAccessSuitePolicyPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        ''' <summary>
        ''' Hands url and find straight to HtmlPage. This page keeps no browser reference because
        ''' none of its controls are reached through a frame.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
        End Sub

        ''' <summary>
        ''' Overloads hides the base member by name. Each read builds a new ExpressionDefinitions,
        ''' so fields changed on one instance are not seen by the next read.
        ''' </summary>
        Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions
            End Get
        End Property

        ''' <summary>
        ''' The radios are told apart by value, since members of one radio group share a name. Get
        ''' runs its search on each read, so the result reflects the page at that moment.
        ''' </summary>
        Public ReadOnly Property ChoicesRadio1() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton)(New String() {"value=AOLogin/AOLogin.aspx?System=UserAccess", "tagname=input"})
            End Get
        End Property

        ''' <summary>
        ''' Clause order (tagname first, then name) does not matter, because both clauses must hold.
        ''' </summary>
        Public ReadOnly Property BtnContinueButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"tagname=input", "name=btnContinue"})
            End Get
        End Property

        ''' <summary>
        ''' The numeric suffixes follow no order in the values: ChoicesRadio is QuoteAccess, 0 is
        ''' EventAccess, 1 is UserAccess and 2 is PolicyAccess. Pick a property by its value, not by
        ''' its suffix.
        ''' </summary>
        Public ReadOnly Property ChoicesRadio2() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton)(New String() {"value=AOLogin/AOLogin.aspx?System=PolicyAccess", "tagname=input"})
            End Get
        End Property

        Public ReadOnly Property ChoicesRadio() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton)(New String() {"value=AOLogin/AOLogin.aspx?System=QuoteAccess", "tagname=input"})
            End Get
        End Property

        Public ReadOnly Property ChoicesRadio0() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton)(New String() {"value=AOLogin/AOLogin.aspx?System=EventAccess", "tagname=input"})
            End Get
        End Property

        ''' <summary>
        ''' Holds the same clauses as the getters above, field by field, for waits and searches that
        ''' need an expression rather than a control. A selector change must be made in both places.
        ''' </summary>
        Public Class ExpressionDefinitions

            Public ChoicesRadio1 As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("value=AOLogin/AOLogin.aspx?System=UserAccess", "tagname=input")

            Public BtnContinueButton As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("tagname=input", "name=btnContinue")

            Public ChoicesRadio2 As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("value=AOLogin/AOLogin.aspx?System=PolicyAccess", "tagname=input")

            Public ChoicesRadio As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("value=AOLogin/AOLogin.aspx?System=QuoteAccess", "tagname=input")

            Public ChoicesRadio0 As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("value=AOLogin/AOLogin.aspx?System=EventAccess", "tagname=input")
        End Class
    End Class

    ''' <summary>
    ''' Page with one image, matched on both its name Policies and the img tag.
    ''' </summary>
    Public Class JALRITODiaryHomePagePage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
        End Sub

        Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions
            End Get
        End Property

        ''' <summary>
        ''' Typed as HtmlImage even though it is the control a test acts on. The wrapper type only
        ''' decides which members the test sees, not how the element is found.
        ''' </summary>
        Public ReadOnly Property PoliciesImage() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlImage
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlImage)(New String() {"name=Policies", "tagname=img"})
            End Get
        End Property

        Public Class ExpressionDefinitions

            Public PoliciesImage As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=Policies", "tagname=img")
        End Class
    End Class

    ''' <summary>
    ''' Outer page whose controls live in a frame. It stores the owning browser so that
    ''' FrameVisibleFrame can wait for that frame and then search inside it.
    ''' </summary>
    Public Class HawaiiTestMiscellaneous7Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        ''' <summary>
        ''' Set once in the constructor and read on every frame lookup.
        ''' </summary>
        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
            ' Taken from the Find, so the frame lookups run against the same browser the page was
            ' built with.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' The FrameInfo matches a frame by the name visibleFrame, its source path and its
                ' query string, at index 0. Because the query includes a fixed SessionId, only a
                ' frame loaded with exactly that query text matches.
                Dim frameSearch As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=AC6368A3-118C-4227-A215-ED09A2CFB839&Action=Start", 0, False, False)
                ' Blocks until the frame is present, so reading this property right after
                ' navigation does not race the frame's loading. The wait happens on every read.
                _ownerBrowser.WaitForFrame(frameSearch)
                ' The frame's Find scopes all later searches to the frame's document. A new
                ' wrapper, with a new wait, is produced on each read, so hold the result while
                ' working through several controls.
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameSearch).Find)
            End Get
        End Property

        ''' <summary>
        ''' Container for the controls inside the visible frame. It is only built by
        ''' FrameVisibleFrame with the frame's Find, so its searches never see the outer page.
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                ' Passes the frame-scoped Find to HtmlElementContainer, which is what makes Get
                ' search inside the frame rather than the outer page.
                MyBase.New(find)
            End Sub

            Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions
                End Get
            End Property

            Public ReadOnly Property ForwardButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
                Get
                    ' The "|" splits a chained search: first the element named form1, then inside
                    ' it the input at tag index 20. Adding or removing an earlier input inside
                    ' form1 shifts which element this returns.
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:20"})
                End Get
            End Property

            Public Class ExpressionDefinitions

                ''' <summary>
                ''' Same chain as ForwardButton. A change to one must be copied to the other.
                ''' </summary>
                Public ForwardButton As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=form1", "|", "tagIndex=input:20")
            End Class
        End Class
    End Class

    ''' <summary>
    ''' Same frame pattern as the page above, with a different SessionId in the frame query. Its
    ''' frame holds a transaction action select, a cause select and a comment textarea.
    ''' </summary>
    Public Class StatesideUnderwriting3Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' Only the SessionId in the query separates this search from the other frame
                ' pages, so each page class binds to the frame of one session.
                Dim frameSearch As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=3195D18A-CC5B-4900-9093-C575F8E060B9&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(frameSearch)
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameSearch).Find)
            End Get
        End Property

        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions
                End Get
            End Property

            ''' <summary>
            ''' The property name drops the underscores, but the name clause must keep the exact
            ''' text AORuntimeSelect_Transaction_Action to match.
            ''' </summary>
            Public ReadOnly Property AORuntimeSelectTransactionActionSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_Transaction_Action", "tagname=select"})
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectTransactionCauseSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_Transaction_Cause", "tagname=select"})
                End Get
            End Property

            ''' <summary>
            ''' Matched by name plus the textarea tag. An input element with the same name would not
            ''' match.
            ''' </summary>
            Public ReadOnly Property XPathTransactionCommentTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)(New String() {"name=XPath_Transaction_Comment", "tagname=textarea"})
                End Get
            End Property

            Public Class ExpressionDefinitions

                Public AORuntimeSelectTransactionActionSelect As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_Transaction_Action", "tagname=select")

                Public AORuntimeSelectTransactionCauseSelect As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_Transaction_Cause", "tagname=select")

                Public XPathTransactionCommentTextArea As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=XPath_Transaction_Comment", "tagname=textarea")
            End Class
        End Class
    End Class

    ''' <summary>
    ''' Frame page whose frame holds a single submit control, found by id rather than by name.
    ''' </summary>
    Public Class ArkansasNamedInsuredPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' The same wait-then-wrap steps as the other frame pages. The source path and
                ' query here must match this page's frame exactly.
                Dim frameSearch As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://policyadmin.example/AscendantOne/AORuntime/AORuntime.aspx", "SessionId=559F5218-E0BF-4C2F-B3BA-BF96FE1E4990&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(frameSearch)
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameSearch).Find)
            End Get
        End Property

        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions
                End Get
            End Property

            Public ReadOnly Property BtnSubmitButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
                Get
                    ' Matched by id, unlike the page-level submit buttons elsewhere in this code,
                    ' which are found by name.
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=btnSubmit", "tagname=input"})
                End Get
            End Property

            Public Class ExpressionDefinitions

                Public BtnSubmitButton As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("id=btnSubmit", "tagname=input")
            End Class
        End Class
    End Class

    ''' <summary>
    ''' Task list page: a radio picks a task by its value, and a submit input sends the choice.
    ''' </summary>
    Public Class EventQueueTaskListPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
        End Sub

        Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions
            End Get
        End Property

        Public ReadOnly Property TaskRadioRadio() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton
            Get
                ' Only the radio whose value is EventMessageMaintenance matches. Any other task
                ' would need its own getter and expression.
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputRadioButton)(New String() {"value=EventMessageMaintenance", "tagname=input"})
            End Get
        End Property

        Public ReadOnly Property SubmitBtnSubmit() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputSubmit
            Get
                ' Typed HtmlInputSubmit, while similar inputs on other pages are wrapped as
                ' HtmlInputButton. Either type uses the same search clauses.
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputSubmit)(New String() {"name=SubmitBtn", "tagname=input"})
            End Get
        End Property

        Public Class ExpressionDefinitions

            Public TaskRadioRadio As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("value=EventMessageMaintenance", "tagname=input")

            Public SubmitBtnSubmit As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=SubmitBtn", "tagname=input")
        End Class
    End Class

    ''' <summary>
    ''' Search form for a message list: four text inputs bound the date and time range, and a button
    ''' runs the search.
    ''' </summary>
    Public Class EventMessageListPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
        End Sub

        Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions
            End Get
        End Property

        ''' <summary>
        ''' The From and To bounds are each split into separate date and time inputs. These getters
        ''' only return the inputs and impose no format on what a test types.
        ''' </summary>
        Public ReadOnly Property FromDateText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"tagname=input", "name=FromDate"})
            End Get
        End Property

        Public ReadOnly Property FromTimeText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=FromTime", "tagname=input"})
            End Get
        End Property

        Public ReadOnly Property ToDateText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"tagname=input", "name=ToDate"})
            End Get
        End Property

        Public ReadOnly Property ToTimeText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=ToTime", "tagname=input"})
            End Get
        End Property

        Public ReadOnly Property BtnSearchButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=BtnSearch", "tagname=input"})
            End Get
        End Property

        Public Class ExpressionDefinitions

            Public FromDateText As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("tagname=input", "name=FromDate")

            Public FromTimeText As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=FromTime", "tagname=input")

            Public ToDateText As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("tagname=input", "name=ToDate")

            Public ToTimeText As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=ToTime", "tagname=input")

            Public BtnSearchButton As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=BtnSearch", "tagname=input")
        End Class
    End Class

    ''' <summary>
    ''' Result view of the message list: the checkbox of one entry, picked by a literal value, plus
    ''' a details button.
    ''' </summary>
    Public Class EventMessageList0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
        End Sub

        Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions
            End Get
        End Property

        Public ReadOnly Property ChkSelectEntryCheckBox() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputCheckBox
            Get
                ' Matches the checkbox whose value equals this literal, so it finds only the entry
                ' carrying that exact value.
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputCheckBox)(New String() {"value={8D502244-57AD-4B18-A71E-AD19FA9808F2}", "tagname=input"})
            End Get
        End Property

        Public ReadOnly Property BtnDetailsButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=btnDetails", "tagname=input"})
            End Get
        End Property

        Public Class ExpressionDefinitions

            Public ChkSelectEntryCheckBox As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("value={8D502244-57AD-4B18-A71E-AD19FA9808F2}", "tagname=input")

            Public BtnDetailsButton As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=btnDetails", "tagname=input")
        End Class
    End Class

    ''' <summary>
    ''' Frame page used to reach one table cell by its text.
    ''' </summary>
    Public Class HawaiiTestMiscellaneous6Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                Dim frameSearch As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=614A6CA9-9B80-4077-8B39-67FB0AEC971E&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(frameSearch)
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameSearch).Find)
            End Get
        End Property

        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions
                End Get
            End Property

            Public ReadOnly Property PolicyIdentifier() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTableCell
                Get
                    ' The td is matched on its text content, so this getter finds the cell only
                    ' while it shows exactly this identifier.
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTableCell)(New String() {"TextContent=QMPL-00001011", "tagname=td"})
                End Get
            End Property

            Public Class ExpressionDefinitions

                Public PolicyIdentifier As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("TextContent=QMPL-00001011", "tagname=td")
            End Class
        End Class
    End Class

    ''' <summary>
    ''' Frame page whose frame holds one text input found by its id.
    ''' </summary>
    Public Class HawaiiTestMiscellaneous9Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                Dim frameSearch As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=05525CA9-ABE1-4D71-9FF7-31FFD10267C4&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(frameSearch)
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameSearch).Find)
            End Get
        End Property

        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public Overloads ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions
                End Get
            End Property

            Public ReadOnly Property IdentifierText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
                Get
                    ' Matched on id plus the input tag, so the element must be an input whose id
                    ' is Identifier.
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"id=Identifier", "tagname=input"})
                End Get
            End Property

            Public Class ExpressionDefinitions

                Public IdentifierText As ArtOfTest.WebAii.Core.HtmlFindExpression = New ArtOfTest.WebAii.Core.HtmlFindExpression("id=Identifier", "tagname=input")
            End Class
        End Class
    End Class

    Partial Public Class CreateQuote0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        ''' <summary>
        ''' Stores the Find's browser in _ownerBrowser, the same field the frame pages in this code
        ''' read before waiting on a frame.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

    End Class
End Class
