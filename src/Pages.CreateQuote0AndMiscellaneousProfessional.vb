' Page wrappers for browser UI tests describe a quote-entry flow whose controls sit inside a frame
' named visibleFrame. Each page class has a FrameVisibleFrame property. It builds a FrameInfo,
' waits on the owning browser for that frame, and returns a container scoped to the frame's Find
' object. The container's typed properties look up inputs, buttons and selects by id, name, value
' or tag index each time they are read, while a nested ExpressionDefinitions class holds the same
' search clauses as reusable HtmlFindExpression fields. Tests read FrameVisibleFrame first and
' work through the returned container, so a page's _ownerBrowser must hold a browser before that
' property is used.
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.ObjectModel
Imports ArtOfTest.WebAii.PopupWindows
Imports ArtOfTest.WebAii.Win32
Imports ArtOfTest.WebAii.Win32.Dialogs
Imports ArtOfTest.Common.English
Imports ArtOfTest.WebAii.TestTemplates

Partial Public Class Pages

    Partial Public Class CreateQuote0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        ''' <summary>
        ''' Browser that owns this page. FrameVisibleFrame dereferences it to wait for and locate
        ''' the frame, so it must be set before that property is read.
        ''' </summary>
        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        ''' <summary>
        ''' Element container scoped to the visibleFrame frame. Every property below searches only
        ''' within the Find object passed to its constructor, so controls outside that frame cannot
        ''' be reached through it.
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            ''' <summary>
            ''' Holds the frame's search clauses as HtmlFindExpression fields, for callers that run
            ''' their own find or wait instead of using the typed properties. Each field repeats the
            ''' clause array of the property with the same name, so a locator change must be made in
            ''' both places.
            ''' </summary>
            Public Class ExpressionDefinitions

                Public NewSearchButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public ESICompanyNameText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public SearchButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public SelectClientButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AgentCompanyNameText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AgentSearchButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public SelectClientButton0 As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AgentButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AgentLastNameText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AgentFirstNameText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathCompanyNumberSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathAssignedUnderwriterSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePrimaryExcessSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathAffinityGroupSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathLegalEntitySelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageBusinessTypeSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public XPathMicsBusinessTypeText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageHazardGroupSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public XPathMiscellaneousProfessionalLiabilityCoverageReceiptsText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public XPathSurplusLinesNumberText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public XPathCommissionAmountText As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public XPathEffDateText As ArtOfTest.WebAii.Core.HtmlFindExpression

                ''' <summary>
                ''' Builds every expression when constructed. Each clause array pairs an attribute
                ''' match with a tag name, e.g. id=newSearch plus tagname=input, and both must hold
                ''' on the same element for a match.
                ''' </summary>
                Public Sub New()

                    Me.NewSearchButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=newSearch", "tagname=input"})

                    Me.ESICompanyNameText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=ESI_CompanyName", "tagname=input"})

                    Me.SearchButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=search", "tagname=input"})

                    ' Matches on the input's value attribute, which for a button is its caption,
                    ' so changing the caption text from Continue would stop this locator from
                    ' matching.
                    Me.SelectClientButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"value=Continue", "tagname=input"})

                    Me.AgentCompanyNameText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=Agent_CompanyName", "tagname=input"})

                    Me.AgentSearchButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=agentSearch", "tagname=input"})

                    ' Unlike SelectClientButton, this one is found by id=selectClient, so the two
                    ' fields locate different elements despite the shared stem.
                    Me.SelectClientButton0 = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=selectClient", "tagname=input"})

                    Me.AgentButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=Agent", "tagname=input"})

                    Me.AgentLastNameText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=Agent_LastName", "tagname=input"})

                    Me.AgentFirstNameText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=Agent_FirstName", "tagname=input"})

                    ' From here down the drop-downs and text fields are found by their name
                    ' attribute instead of id, combined with the tag name select or input.
                    Me.AORuntimeSelectXPathCompanyNumberSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_CompanyNumber", "tagname=select"})

                    Me.AORuntimeSelectXPathAssignedUnderwriterSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_AssignedUnderwriter", "tagname=select"})

                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePrimaryExcessSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_PrimaryExcess", "tagname=select"})

                    Me.AORuntimeSelectXPathAffinityGroupSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_AffinityGroup", "tagname=select"})

                    Me.AORuntimeSelectXPathLegalEntitySelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_LegalEntity", "tagname=select"})

                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageBusinessTypeSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_BusinessType", "tagname=select"})

                    Me.XPathMicsBusinessTypeText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=XPath_MicsBusinessType", "tagname=input"})

                    Me.AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageHazardGroupSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_HazardGroup", "tagname=select"})

                    Me.XPathMiscellaneousProfessionalLiabilityCoverageReceiptsText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=XPath_MiscellaneousProfessionalLiabilityCoverage_Receipts", "tagname=input"})

                    Me.XPathSurplusLinesNumberText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=XPath_SurplusLinesNumber", "tagname=input"})

                    Me.XPathCommissionAmountText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=XPath_CommissionAmount", "tagname=input"})

                    Me.XPathEffDateText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=XPath_EffDate", "tagname=input"})

                End Sub

            End Class

            ''' <summary>
            ''' Takes a Find already scoped to the frame's document, which FrameVisibleFrame
            ''' supplies. The base container keeps it and runs every typed Get call against it.
            ''' </summary>
            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)

                MyBase.New(find)

            End Sub

            ''' <summary>
            ''' Returns a newly constructed ExpressionDefinitions on each read, so callers get fresh
            ''' expression objects every time, and edits to one copy's fields do not carry over to
            ''' the next read.
            ''' </summary>
            Public ReadOnly Property Expressions As Pages.CreateQuote0Page.FrameVisibleFrameFrame.ExpressionDefinitions

                Get

                    Return New Pages.CreateQuote0Page.FrameVisibleFrameFrame.ExpressionDefinitions()

                End Get

            End Property

            ''' <summary>
            ''' Each read calls Get afresh with the clauses below and wraps the match as an
            ''' HtmlInputButton, so reading it again repeats the search against the frame as it
            ''' currently stands.
            ''' </summary>
            Public ReadOnly Property NewSearchButton As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=newSearch", "tagname=input"})

                End Get

            End Property

            ''' <summary>
            ''' Typed as HtmlInputText so tests can set or read the field's text. The id clause is
            ''' the same one held by the ESICompanyNameText expression field.
            ''' </summary>
            Public ReadOnly Property ESICompanyNameText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"id=ESI_CompanyName", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property SearchButton As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=search", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property SelectClientButton As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    ' The clause has no id, so the match rests only on the value Continue and the
                    ' input tag.
                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"value=Continue", "tagname=input"})

                End Get

            End Property

            ''' <summary>
            ''' Agent company-name field, found by id=Agent_CompanyName within the frame on each
            ''' access.
            ''' </summary>
            Public ReadOnly Property AgentCompanyNameText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"id=Agent_CompanyName", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property AgentSearchButton As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=agentSearch", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property SelectClientButton0 As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=selectClient", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property AgentButton As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=Agent", "tagname=input"})

                End Get

            End Property

            ''' <summary>
            ''' Agent last-name field, matched by id with tag input. Keep the clause in step with
            ''' the AgentLastNameText expression field.
            ''' </summary>
            Public ReadOnly Property AgentLastNameText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"id=Agent_LastName", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property AgentFirstNameText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"id=Agent_FirstName", "tagname=input"})

                End Get

            End Property

            ''' <summary>
            ''' Returned as HtmlSelect so tests can choose an option on the drop-down. The name
            ''' clause must match the select's name attribute as the page renders it.
            ''' </summary>
            Public ReadOnly Property AORuntimeSelectXPathCompanyNumberSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_CompanyNumber", "tagname=select"})

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathAssignedUnderwriterSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_AssignedUnderwriter", "tagname=select"})

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoveragePrimaryExcessSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_PrimaryExcess", "tagname=select"})

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathAffinityGroupSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_AffinityGroup", "tagname=select"})

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathLegalEntitySelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_LegalEntity", "tagname=select"})

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageBusinessTypeSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_BusinessType", "tagname=select"})

                End Get

            End Property

            ''' <summary>
            ''' Unlike the neighbouring business-type select, this field is an input, so it is typed
            ''' HtmlInputText and matched with tagname=input.
            ''' </summary>
            Public ReadOnly Property XPathMicsBusinessTypeText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=XPath_MicsBusinessType", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathMiscellaneousProfessionalLiabilityCoverageHazardGroupSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_MiscellaneousProfessionalLiabilityCoverage_HazardGroup", "tagname=select"})

                End Get

            End Property

            Public ReadOnly Property XPathMiscellaneousProfessionalLiabilityCoverageReceiptsText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=XPath_MiscellaneousProfessionalLiabilityCoverage_Receipts", "tagname=input"})

                End Get

            End Property

            ''' <summary>
            ''' Text input found by name=XPath_SurplusLinesNumber, with the search repeated on every
            ''' read.
            ''' </summary>
            Public ReadOnly Property XPathSurplusLinesNumberText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=XPath_SurplusLinesNumber", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property XPathCommissionAmountText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=XPath_CommissionAmount", "tagname=input"})

                End Get

            End Property

            Public ReadOnly Property XPathEffDateText As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    ' Effective-date text field, found by its name attribute. Whatever text a test
                    ' writes goes in as typed, and no date format is checked here.
                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=XPath_EffDate", "tagname=input"})

                End Get

            End Property

        End Class

        ''' <summary>
        ''' Builds a FrameInfo naming the frame visibleFrame, waits on the owning browser until that
        ''' frame is present, then returns a new container bound to the frame's Find. Every read
        ''' repeats the wait and builds a new container.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame As Pages.CreateQuote0Page.FrameVisibleFrameFrame

            Get

                ' The FrameInfo carries an empty id, the name visibleFrame, the page address, a
                ' query string with a fixed session value, and index 0.
                Dim fInfo As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=E15B036E-AA98-4AE4-B6F9-23A40A72A43A&Action=Start", 0, False, False)

                ' Waiting first makes the Frames lookup on the next line run only once the
                ' described frame is available in the browser.
                Me._ownerBrowser.WaitForFrame(fInfo)

                ' Frames(fInfo) selects the frame that matches the same FrameInfo, and its Find
                ' scopes every later search in the container to that frame's document.
                Return New Pages.CreateQuote0Page.FrameVisibleFrameFrame(Me._ownerBrowser.Frames(fInfo).Find)

            End Get

        End Property

    End Class
    ''' <summary>
    ''' Page wrapper whose frame exposes a single control, the new-agent-search button. It reaches
    ''' the frame the same way as CreateQuote0Page.
    ''' </summary>
    Public Class HawaiiTestMiscellaneous5Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage


        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        ''' <summary>
        ''' Passes the URL and Find to the base page, then keeps the browser that Find belongs to,
        ''' because FrameVisibleFrame needs it to wait for and reach the frame.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)

            MyBase.New(url, find)

            ' Taking the browser from the Find keeps the page working against the same browser its
            ' Find searches. find must not be Nothing, since its AssociatedBrowser is read here.
            Me._ownerBrowser = find.AssociatedBrowser

        End Sub

        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Class ExpressionDefinitions

                Public BtnNewAgentSearchButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public Sub New()

                    Me.BtnNewAgentSearchButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=btnNewAgentSearch", "tagname=input"})

                End Sub

            End Class

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)

                MyBase.New(find)

            End Sub

            ''' <summary>
            ''' Returns a fresh ExpressionDefinitions holding only the button expression each time
            ''' it is read.
            ''' </summary>
            Public ReadOnly Property Expressions As Pages.HawaiiTestMiscellaneous5Page.FrameVisibleFrameFrame.ExpressionDefinitions

                Get

                    Return New Pages.HawaiiTestMiscellaneous5Page.FrameVisibleFrameFrame.ExpressionDefinitions()

                End Get

            End Property

            ''' <summary>
            ''' Looks up the button by id=btnNewAgentSearch on each read, using the same clauses as
            ''' the BtnNewAgentSearchButton expression field.
            ''' </summary>
            Public ReadOnly Property BtnNewAgentSearchButton As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=btnNewAgentSearch", "tagname=input"})

                End Get

            End Property

        End Class

        Public ReadOnly Property FrameVisibleFrame As Pages.HawaiiTestMiscellaneous5Page.FrameVisibleFrameFrame

            Get

                ' Described like the CreateQuote0Page frame, but with this page's own fixed
                ' session value in the query string.
                Dim fInfo As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=671697B8-8A44-4D85-A47B-9E5599B4E33A&Action=Start", 0, False, False)

                Me._ownerBrowser.WaitForFrame(fInfo)

                ' Wraps the matched frame's Find in this page's own container type, which exposes
                ' only the agent-search button.
                Return New Pages.HawaiiTestMiscellaneous5Page.FrameVisibleFrameFrame(Me._ownerBrowser.Frames(fInfo).Find)

            End Get

        End Property

    End Class
    ''' <summary>
    ''' Page wrapper whose frame exposes one forward button. The button is found by its position
    ''' among the inputs under form1, not by id or name.
    ''' </summary>
    Public Class MiscellaneousProfessional0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage


        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)

            MyBase.New(url, find)

            Me._ownerBrowser = find.AssociatedBrowser

        End Sub

        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Class ExpressionDefinitions

                Public ForwardButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public Sub New()

                    ' The pipe splits the expression into a chain. The first part finds the
                    ' element named form1, and the search for the second part, the input at tag
                    ' index 111, runs from that match. Because the button is picked by position,
                    ' adding or removing inputs ahead of it shifts which element index 111 hits.
                    Me.ForwardButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:111"})

                End Sub

            End Class

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)

                MyBase.New(find)

            End Sub

            ''' <summary>
            ''' Each read constructs new definitions, so the chained ForwardButton expression is
            ''' rebuilt every time.
            ''' </summary>
            Public ReadOnly Property Expressions As Pages.MiscellaneousProfessional0Page.FrameVisibleFrameFrame.ExpressionDefinitions

                Get

                    Return New Pages.MiscellaneousProfessional0Page.FrameVisibleFrameFrame.ExpressionDefinitions()

                End Get

            End Property

            Public ReadOnly Property ForwardButton As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    ' Repeats the positional chain from the ForwardButton expression. Keep both in
                    ' step if the form's layout changes, or the two will point at different
                    ' inputs.
                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:111"})

                End Get

            End Property

        End Class

        Public ReadOnly Property FrameVisibleFrame As Pages.MiscellaneousProfessional0Page.FrameVisibleFrameFrame

            Get

                ' Same frame description pattern, with this page's own fixed session value in the
                ' query string.
                Dim fInfo As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=8F983CE1-811A-492D-A3D3-F0E138FD3BDF&Action=Start", 0, False, False)

                Me._ownerBrowser.WaitForFrame(fInfo)

                Return New Pages.MiscellaneousProfessional0Page.FrameVisibleFrameFrame(Me._ownerBrowser.Frames(fInfo).Find)

            End Get

        End Property

    End Class
    ''' <summary>
    ''' Page wrapper for a frame holding two indicator drop-downs, inception policy and full prior
    ''' acts, each found by its select name.
    ''' </summary>
    Public Class MiscellaneousProfessionalPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage


        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        ''' <summary>
        ''' Stores the browser from the Find after base construction, so FrameVisibleFrame can wait
        ''' on it later.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)

            MyBase.New(url, find)

            Me._ownerBrowser = find.AssociatedBrowser

        End Sub

        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Class ExpressionDefinitions

                Public AORuntimeSelectXPathInceptionPolicyIndicatorSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeSelectXPathFullPriorActsIndicatorSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public Sub New()

                    ' Both expressions match on a select's name attribute together with the select
                    ' tag, the same clauses the typed properties use.
                    Me.AORuntimeSelectXPathInceptionPolicyIndicatorSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_InceptionPolicyIndicator", "tagname=select"})

                    Me.AORuntimeSelectXPathFullPriorActsIndicatorSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_FullPriorActsIndicator", "tagname=select"})

                End Sub

            End Class

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)

                MyBase.New(find)

            End Sub

            Public ReadOnly Property Expressions As Pages.MiscellaneousProfessionalPage.FrameVisibleFrameFrame.ExpressionDefinitions

                Get

                    Return New Pages.MiscellaneousProfessionalPage.FrameVisibleFrameFrame.ExpressionDefinitions()

                End Get

            End Property

            ''' <summary>
            ''' Returns the inception-policy indicator drop-down typed as HtmlSelect, searched
            ''' afresh within the frame on each read.
            ''' </summary>
            Public ReadOnly Property AORuntimeSelectXPathInceptionPolicyIndicatorSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_InceptionPolicyIndicator", "tagname=select"})

                End Get

            End Property

            ''' <summary>
            ''' Full prior acts indicator drop-down, matched by name and tag select, with the lookup
            ''' repeated on each access.
            ''' </summary>
            Public ReadOnly Property AORuntimeSelectXPathFullPriorActsIndicatorSelect As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.[Get](Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_FullPriorActsIndicator", "tagname=select"})

                End Get

            End Property

        End Class

        Public ReadOnly Property FrameVisibleFrame As Pages.MiscellaneousProfessionalPage.FrameVisibleFrameFrame

            Get

                ' Described like the other pages' frames, with this page's own fixed session value
                ' in the query string.
                Dim fInfo As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://qa-server.example/AscendantOne/AORuntime/AORuntime.aspx", "SessionId=24822CE6-6821-4271-8EA2-8663BBF03FE7&Action=Start", 0, False, False)

                Me._ownerBrowser.WaitForFrame(fInfo)

                ' Hands the matched frame's Find to this page's container, which exposes only the
                ' two indicator selects.
                Return New Pages.MiscellaneousProfessionalPage.FrameVisibleFrameFrame(Me._ownerBrowser.Frames(fInfo).Find)

            End Get

        End Property

    End Class
    Partial Public Class StatesideUnderwriting13000Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        ''' <summary>
        ''' Browser taken from the constructor's Find. FrameVisibleFrame waits on it and pulls the
        ''' frame from it.
        ''' </summary>
        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)

            ' The base page receives the URL and Find, and the browser is read from Find
            ' afterwards, so find must not be Nothing.
            MyBase.New(url, find)

            Me._ownerBrowser = find.AssociatedBrowser

        End Sub

        ''' <summary>
        ''' Waits for the visibleFrame frame described below and returns this page's
        ''' FrameVisibleFrameFrame container bound to that frame's Find. Each read repeats the wait
        ''' and builds a new container.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame As Pages.StatesideUnderwriting13000Page.FrameVisibleFrameFrame

            Get

                ' Frame description with an empty id, the name visibleFrame, index 0 and this
                ' page's own fixed session value in the query string.
                Dim fInfo As New ArtOfTest.WebAii.Core.FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=89C906E1-C5AA-4275-B95E-1765DE7C1172&Action=Start", 0, False, False)

                Me._ownerBrowser.WaitForFrame(fInfo)

                ' The Find passed in is scoped to the matched frame, so the container's lookups
                ' stay inside that frame.
                Return New Pages.StatesideUnderwriting13000Page.FrameVisibleFrameFrame(Me._ownerBrowser.Frames(fInfo).Find)

            End Get

        End Property

    End Class
End Class
