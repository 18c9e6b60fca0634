' Describes where a test finds form controls inside the frame named visibleFrame on several web
' pages, and gives a test class lazy access to them through Pages. Most page types keep the
' browser their Find came from, and their FrameVisibleFrame property waits for the frame, then
' wraps that frame's Find in a nested container. Each container property runs one fresh search for
' a select, text input, button or table cell, using name, value, tag-name or tag-index conditions.
' The Expressions property hands back the same conditions as HtmlFindExpression objects, so the
' two copies of each condition must be edited together.
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.Design
Imports ArtOfTest.WebAii.Design.Execution
Imports ArtOfTest.WebAii.TestTemplates
Imports System
Imports ArtOfTest.Common.Extensions

Partial Public Class Pages
    ''' <summary>
    ''' Page class for StatesideUnderwriting13000Page.html
    ''' </summary>
    Partial Public Class StatesideUnderwriting13000Page
        Inherits HtmlPage

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            ''' <summary>
            ''' Receives a Find already scoped to the frame, so every Get call on this container
            ''' searches only that frame's document.
            ''' </summary>
            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            ''' <summary>
            ''' A new ExpressionDefinitions is built on every read, so callers never share or alter
            ''' one another's expression objects.
            ''' </summary>
            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePrimaryExcessSelect() As HtmlSelect
                Get
                    ' The search runs on every read, with nothing cached; an element qualifies
                    ' only if its name attribute and its tag name both equal the given values.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_PrimaryExcess", "tagname=select")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.StatesideUnderwriting13000Page, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' These condition strings must stay identical to the ones in the property
                    ' above, or the expression and the live lookup would point at different
                    ' elements.
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePrimaryExcessSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_PrimaryExcess", "tagname=select")
                End Sub

                ''' <summary>
                ''' A public field, set once by the constructor; assigning to it changes only the
                ''' instance the caller was handed.
                ''' </summary>
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePrimaryExcessSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Page class for HawaiiTestMiscellaneous1.html
    ''' </summary>
    Public Class HawaiiTestMiscellaneous1Page
        Inherits HtmlPage

        ''' <summary>
        ''' The browser that owned the Find given to the constructor; FrameVisibleFrame uses it to
        ''' wait for the frame and to reach it.
        ''' </summary>
        Private _ownerBrowser As Browser

        ''' <summary>
        ''' Page level container for frame "visibleFrame"
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As Pages.HawaiiTestMiscellaneous1Page.FrameVisibleFrameFrame
            Get
                ' Identifies the target frame by name, source address, query string and index 0; a
                ' new FrameInfo is made on each read.
                Dim frameInfo As New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=A32C6A54-72F2-4110-ACC9-0F831C9B8803&Action=Start", 0, False, False)
                ' Blocks until the browser reports the frame, so the lookups that follow do not
                ' run against a frame that has not appeared yet.
                _ownerBrowser.WaitForFrame(frameInfo)
                ' Wraps the frame's own Find rather than the page's, which confines every lookup
                ' in the returned container to the frame; nothing is cached, so each read waits
                ' and resolves the frame again.
                Return New Pages.HawaiiTestMiscellaneous1Page.FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        ''' <summary>
        ''' Page class for HawaiiTestMiscellaneous1.html
        ''' </summary>
        ''' <param name="url">URL to create this Page</param>
        ''' <param name="find">Find object to find the element on the browser</param>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' If the Find has no associated browser, this field stays Nothing and the first read
            ' of FrameVisibleFrame throws a NullReferenceException.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            ''' <summary>
            ''' Same frame-scoped construction as the other containers; the Find comes from the
            ''' page's FrameVisibleFrame property.
            ''' </summary>
            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageAttachmentPointSelect() As HtmlSelect
                Get
                    ' Each read runs a new search in the frame, so the element returned reflects
                    ' the document as it is at that moment.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_AttachmentPoint", "tagname=select")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.HawaiiTestMiscellaneous1Page, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' Mirrors the property's two conditions exactly: a name attribute match
                    ' combined with the select tag.
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageAttachmentPointSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_AttachmentPoint", "tagname=select")
                End Sub

                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageAttachmentPointSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Page class for StatesideUnderwriting.html
    ''' </summary>
    Public Class StatesideUnderwritingPage
        Inherits HtmlPage

        ''' <summary>
        ''' Set only in the constructor and read by FrameVisibleFrame, which binds this page to the
        ''' browser it was created from.
        ''' </summary>
        Private _ownerBrowser As Browser

        ''' <summary>
        ''' Page level container for frame "visibleFrame"
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As Pages.StatesideUnderwritingPage.FrameVisibleFrameFrame
            Get
                ' Same frame name and index as the other page types, but with its own query
                ' string, so each page type describes its frame independently.
                Dim frameInfo As New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=BF853257-B867-48E9-8E3D-B10406843732&Action=Start", 0, False, False)
                ' The wait comes before Frames(frameInfo) so the lookup in the next line is made
                ' once the browser reports the frame.
                _ownerBrowser.WaitForFrame(frameInfo)
                ' The container gets a Find scoped to the frame, so its two select lookups cannot
                ' match elements in the outer page.
                Return New Pages.StatesideUnderwritingPage.FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        ''' <summary>
        ''' Page class for StatesideUnderwriting.html
        ''' </summary>
        ''' <param name="url">URL to create this Page</param>
        ''' <param name="find">Find object to find the element on the browser</param>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' The owning browser is taken from the Find here because the frame property has no
            ' other way to reach the browser.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            ''' <summary>
            ''' Returns a fresh set of expressions per read, so changing one field does not touch
            ''' any other caller's copy.
            ''' </summary>
            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            ''' <summary>
            ''' Both select properties on this container use the same pattern, differing only in the
            ''' name value they match.
            ''' </summary>
            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageProfessionalExperienceSelect() As HtmlSelect
                Get
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_ProfessionalExperience", "tagname=select")
                End Get
            End Property

            ''' <summary>
            ''' Searched again on every read; two reads in a row return two separately found element
            ''' objects.
            ''' </summary>
            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageYearsInBusinessSelect() As HtmlSelect
                Get
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_YearsInBusiness", "tagname=select")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.StatesideUnderwritingPage, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' Each field is built with the same two strings as its matching property,
                    ' keeping the expression and the live lookup in step.
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageProfessionalExperienceSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_ProfessionalExperience", "tagname=select")
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageYearsInBusinessSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_YearsInBusiness", "tagname=select")
                End Sub

                ''' <summary>
                ''' Public fields with no other setter than the constructor; a caller may overwrite
                ''' them on its own instance only.
                ''' </summary>
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageProfessionalExperienceSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageYearsInBusinessSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Page class for StatesideUnderwriting0.html
    ''' </summary>
    Public Class StatesideUnderwriting0Page
        Inherits HtmlPage

        ''' <summary>
        ''' Captured in the constructor and used only by FrameVisibleFrame to wait for and reach the
        ''' frame.
        ''' </summary>
        Private _ownerBrowser As Browser

        ''' <summary>
        ''' Page level container for frame "visibleFrame"
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As Pages.StatesideUnderwriting0Page.FrameVisibleFrameFrame
            Get
                ' A new FrameInfo is built every time the property is read, with index 0 and two
                ' false flags alongside the frame's name and address.
                Dim frameInfo As New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=4EE641E3-451A-4FF2-9FAB-2C94D9CDC223&Action=Start", 0, False, False)
                ' The wait runs on each read of the property, not just the first, since nothing
                ' here remembers that the frame has already appeared.
                _ownerBrowser.WaitForFrame(frameInfo)
                ' The returned container covers five selects, each found inside the frame through
                ' this frame-scoped Find.
                Return New Pages.StatesideUnderwriting0Page.FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        ''' <summary>
        ''' Page class for StatesideUnderwriting0.html
        ''' </summary>
        ''' <param name="url">URL to create this Page</param>
        ''' <param name="find">Find object to find the element on the browser</param>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' Stores the browser the Find belongs to; every later frame lookup on this page goes
            ' through it.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            ''' <summary>
            ''' Each read creates five new HtmlFindExpression objects through the
            ''' ExpressionDefinitions constructor.
            ''' </summary>
            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageLimitSelect() As HtmlSelect
                Get
                    ' Like its four neighbours, this property matches on the name attribute plus
                    ' the select tag, and only the name value differs.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_Limit", "tagname=select")
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageAggregateLimitSelect() As HtmlSelect
                Get
                    ' Searched afresh on each read; nothing is stored between reads.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_AggregateLimit", "tagname=select")
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageDeductibleSelect() As HtmlSelect
                Get
                    ' An element must satisfy both conditions at once to be returned.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_Deductible", "tagname=select")
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageLossHistorySelect() As HtmlSelect
                Get
                    ' Uses the same frame-scoped Find as the other selects on this container.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_LossHistory", "tagname=select")
                End Get
            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePriorActsSelect() As HtmlSelect
                Get
                    ' The last of the five selects; its expression field below must carry the same
                    ' two strings.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_PriorActs", "tagname=select")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.StatesideUnderwriting0Page, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' The five assignments set each field from the same condition strings its
                    ' property uses, in the same order as the properties.
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageLimitSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_Limit", "tagname=select")
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageAggregateLimitSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_AggregateLimit", "tagname=select")
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageDeductibleSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_Deductible", "tagname=select")
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageLossHistorySelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_LossHistory", "tagname=select")
                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePriorActsSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_PriorActs", "tagname=select")
                End Sub

                ''' <summary>
                ''' Each of these five fields holds the expression for the property of the same
                ''' name.
                ''' </summary>
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageLimitSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageAggregateLimitSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageDeductibleSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageLossHistorySelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePriorActsSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Page class for HawaiiTestMiscellaneous0.html
    ''' </summary>
    Public Class HawaiiTestMiscellaneous0Page
        Inherits HtmlPage

        ''' <summary>
        ''' Browser the page was created from, kept so FrameVisibleFrame can wait for the frame and
        ''' reach it.
        ''' </summary>
        Private _ownerBrowser As Browser

        ''' <summary>
        ''' Page level container for frame "visibleFrame"
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As Pages.HawaiiTestMiscellaneous0Page.FrameVisibleFrameFrame
            Get
                ' Describes the frame by name, address, query string and index 0, built anew on
                ' each read.
                Dim frameInfo As New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=5EE82285-A2CB-4BC5-8AE3-BFF8F63E5828&Action=Start", 0, False, False)
                ' Waits on each read before the frame is fetched, so the text inputs are looked up
                ' only after the frame is reported.
                _ownerBrowser.WaitForFrame(frameInfo)
                ' Hands the frame's Find to the container, which limits both text input lookups to
                ' the frame.
                Return New Pages.HawaiiTestMiscellaneous0Page.FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        ''' <summary>
        ''' Page class for HawaiiTestMiscellaneous0.html
        ''' </summary>
        ''' <param name="url">URL to create this Page</param>
        ''' <param name="find">Find object to find the element on the browser</param>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' With no associated browser on the Find, this stays Nothing and FrameVisibleFrame
            ' throws on its first read.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            Public ReadOnly Property XPathNumberofProfessionalsText() As HtmlInputText
                Get
                    ' Matches an input element by its name attribute; the result is typed as a
                    ' text input, so it is read or typed into through that wrapper.
                    Return Me.Get(Of HtmlInputText)("name=XPath_NumberofProfessionals", "tagname=input")
                End Get
            End Property

            Public ReadOnly Property XPathNumberofPrincipalsText() As HtmlInputText
                Get
                    ' Same pattern as the input above, differing only in the name value it
                    ' matches.
                    Return Me.Get(Of HtmlInputText)("name=XPath_NumberofPrincipals", "tagname=input")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.HawaiiTestMiscellaneous0Page, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' The two fields receive the exact condition strings of the two input
                    ' properties above.
                    Me.XPathNumberofProfessionalsText = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=XPath_NumberofProfessionals", "tagname=input")
                    Me.XPathNumberofPrincipalsText = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=XPath_NumberofPrincipals", "tagname=input")
                End Sub

                ''' <summary>
                ''' Public fields, one per input property, assigned only in the constructor.
                ''' </summary>
                Public XPathNumberofProfessionalsText As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public XPathNumberofPrincipalsText As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Page class for StatesideUnderwriting5.html
    ''' </summary>
    Public Class StatesideUnderwriting5Page
        Inherits HtmlPage

        ''' <summary>
        ''' Used only by FrameVisibleFrame to wait for and reach the frame.
        ''' </summary>
        Private _ownerBrowser As Browser

        ''' <summary>
        ''' Page level container for frame "visibleFrame"
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As Pages.StatesideUnderwriting5Page.FrameVisibleFrameFrame
            Get
                ' Carries this page's own query string, with the same frame name and index as the
                ' other page types.
                Dim frameInfo As New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=A7C26FF9-1B66-4BF4-B6FB-7EF4554A0573&Action=Start", 0, False, False)
                ' Each read waits again before returning, since the container is not cached.
                _ownerBrowser.WaitForFrame(frameInfo)
                ' The forward button lookup below runs inside this frame-scoped Find.
                Return New Pages.StatesideUnderwriting5Page.FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        ''' <summary>
        ''' Page class for StatesideUnderwriting5.html
        ''' </summary>
        ''' <param name="url">URL to create this Page</param>
        ''' <param name="find">Find object to find the element on the browser</param>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' Ties the page to the browser of the Find passed in.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            Public ReadOnly Property ForwardButton() As HtmlInputButton
                Get
                    ' The pipe splits the search into two stages: first the element named form1,
                    ' then, inside it, the input at tag index 20; adding or removing an input
                    ' earlier in the form shifts which element this finds.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:20")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.StatesideUnderwriting5Page, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' Same two-stage chain as ForwardButton; because the index counts positions,
                    ' it depends on the form's current markup order.
                    Me.ForwardButton = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=form1", "|", "tagIndex=input:20")
                End Sub

                ''' <summary>
                ''' Holds the chained expression; a caller that edits it changes only its own
                ''' ExpressionDefinitions instance.
                ''' </summary>
                Public ForwardButton As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Page class for CreateQuote.html
    ''' </summary>
    Public Class CreateQuotePage
        Inherits HtmlPage

        ''' <summary>
        ''' Set from the Find in the constructor and used by FrameVisibleFrame.
        ''' </summary>
        Private _ownerBrowser As Browser

        ''' <summary>
        ''' Page level container for frame "visibleFrame"
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As Pages.CreateQuotePage.FrameVisibleFrameFrame
            Get
                ' Built anew on each read with this page's query string and frame index 0.
                Dim frameInfo As New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=14F39F32-AA03-4EE0-A41C-B3B65A771358&Action=Start", 0, False, False)
                ' Waits for the frame on every read, before any of the four controls can be looked
                ' up.
                _ownerBrowser.WaitForFrame(frameInfo)
                ' The container's three selects and submit button are all searched for inside this
                ' frame.
                Return New Pages.CreateQuotePage.FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        ''' <summary>
        ''' Page class for CreateQuote.html
        ''' </summary>
        ''' <param name="url">URL to create this Page</param>
        ''' <param name="find">Find object to find the element on the browser</param>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' The owning browser is read from the Find, which is the page's only link to it.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            Public ReadOnly Property LineOfBusinessSelect() As HtmlSelect
                Get
                    ' The three selects on this container are matched by name attribute plus
                    ' select tag, and only the name differs.
                    Return Me.Get(Of HtmlSelect)("name=LineOfBusiness", "tagname=select")
                End Get
            End Property

            Public ReadOnly Property CompanySelect() As HtmlSelect
                Get
                    ' Searched anew on each read, with nothing cached.
                    Return Me.Get(Of HtmlSelect)("name=Company", "tagname=select")
                End Get
            End Property

            Public ReadOnly Property StateSelect() As HtmlSelect
                Get
                    ' Requires both the name and the tag to match the same element.
                    Return Me.Get(Of HtmlSelect)("name=State", "tagname=select")
                End Get
            End Property

            Public ReadOnly Property Submit() As HtmlInputSubmit
                Get
                    ' Found by its value attribute, which for a submit input is its visible
                    ' caption, so relabelling the button away from Continue breaks this lookup.
                    Return Me.Get(Of HtmlInputSubmit)("value=Continue", "tagname=input")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.CreateQuotePage, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' The four fields get the same strings as the four properties above, in the
                    ' same order.
                    Me.LineOfBusinessSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=LineOfBusiness", "tagname=select")
                    Me.CompanySelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=Company", "tagname=select")
                    Me.StateSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=State", "tagname=select")
                    ' Uses the same value-based condition as the Submit property, so both depend
                    ' on the button's caption.
                    Me.Submit = New ArtOfTest.WebAii.Core.HtmlFindExpression("value=Continue", "tagname=input")
                End Sub

                ''' <summary>
                ''' One public field per control property, assigned only by the constructor.
                ''' </summary>
                Public LineOfBusinessSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public CompanySelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public StateSelect As ArtOfTest.WebAii.Core.HtmlFindExpression
                Public Submit As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Page class for CreateQuote1.html
    ''' </summary>
    Public Class CreateQuote1Page
        Inherits HtmlPage

        ''' <summary>
        ''' The browser this page was built from, used by FrameVisibleFrame.
        ''' </summary>
        Private _ownerBrowser As Browser

        ''' <summary>
        ''' Page level container for frame "visibleFrame"
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As Pages.CreateQuote1Page.FrameVisibleFrameFrame
            Get
                ' This page type's own FrameInfo, rebuilt on every read with frame index 0.
                Dim frameInfo As New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=0CA76960-968C-4080-B849-4C66058CB62B&Action=Start", 0, False, False)
                ' Blocks until the frame is reported, before the frame's Find is taken.
                _ownerBrowser.WaitForFrame(frameInfo)
                ' The table cell lookup below runs within this frame-scoped Find.
                Return New Pages.CreateQuote1Page.FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        ''' <summary>
        ''' Page class for CreateQuote1.html
        ''' </summary>
        ''' <param name="url">URL to create this Page</param>
        ''' <param name="find">Find object to find the element on the browser</param>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' Captures the owning browser from the Find so the frame property can use it.
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Container for elements in frame "visibleFrame"
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)
                MyBase.New(find)
            End Sub

            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            Public ReadOnly Property TableCell() As HtmlTableCell
                Get
                    ' Same two-stage chain as the forward button: inside the element named form1,
                    ' the td at tag index 2; with cells counted from zero (td:0, td:1, td:2), that
                    ' is the third cell, so a new cell added earlier moves the match.
                    Return Me.Get(Of HtmlTableCell)("name=form1", "|", "tagIndex=td:2")
                End Get
            End Property

            ''' <summary>
            ''' Contains the HtmlFindExpressions for elements in page Pages.CreateQuote1Page, frame "visibleFrame"
            ''' </summary>
            Public Class ExpressionDefinitions
                Public Sub New()
                    ' The same position-based chain as TableCell, so it shifts just as the
                    ' property does if cells are added or removed before it.
                    Me.TableCell = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=form1", "|", "tagIndex=td:2")
                End Sub

                ''' <summary>
                ''' Holds the chained expression for the table cell; set only in the constructor.
                ''' </summary>
                Public TableCell As ArtOfTest.WebAii.Core.HtmlFindExpression
            End Class

        End Class

    End Class

End Class

''' <summary>
''' Test class whose only member gives its steps lazy access to the page definitions above.
''' </summary>
Public Class QuoteAccess
    Inherits BaseWebAiiTest


    Private _pages As Pages
    Public ReadOnly Property Pages() As Pages
        Get
            ' Created on the first read from the Manager current at that moment; later reads
            ' return the same Pages even if Manager.Current has changed since.
            If (_pages Is Nothing) Then
                _pages = New Pages(ArtOfTest.WebAii.Core.Manager.Current)
            End If
            Return _pages
        End Get
    End Property

End Class
