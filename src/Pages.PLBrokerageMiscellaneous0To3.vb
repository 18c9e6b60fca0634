' Page-object classes that let automated browser tests reach controls inside a web form rendered
' in a frame named "visibleFrame". Each page class (except the partial page 0 shown here) keeps
' the browser that owns its Find object. Its FrameVisibleFrame property waits for the frame and
' wraps the frame's own Find in a nested FrameVisibleFrameFrame container. The container's
' read-only properties resolve individual inputs, text areas, buttons and selects on demand with
' WebAii find expressions. Where a nested ExpressionDefinitions class is present, it repeats the
' same expressions as reusable HtmlFindExpression objects.
Option Strict Off
Option Explicit On

Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.TestTemplates


Partial Public Class Pages

    Partial Public Class PLBrokerageMiscellaneous0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage


        ''' <summary>
        ''' Container for the controls of page 0's frame; it is built from a Find that is already
        ''' scoped to that frame, so every lookup below searches inside the frame only.
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer


            ''' <summary>
            ''' The Find passed in sets the search scope for every Get call on this container, so
            ''' passing the outer page's Find instead of the frame's would search the wrong
            ''' document.
            ''' </summary>
            Public Sub New(ByVal find As Find)
                MyBase.New(find)
            End Sub


            ''' <summary>
            ''' A new ExpressionDefinitions is built on every read, so changing a field on one
            ''' returned instance has no effect on later reads or on the control properties.
            ''' </summary>
            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property


            '''<summary>
            '''The XPathEndorsementNumberText control.
            '''</summary>
            Public ReadOnly Property XPathEndorsementNumberText() As HtmlInputText
                Get
                    ' Both clauses must match: the element's name attribute must be
                    ' XPath_EndorsementNumber and its tag must be input. The element is looked up
                    ' each time the property is read rather than cached.
                    Return Me.Get(Of HtmlInputText)("name=XPath_EndorsementNumber", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The BackButton control.
            '''</summary>
            Public ReadOnly Property BackButton() As HtmlInputButton
                Get
                    ' The "|" separator chains two searches: first the element named form1 is
                    ' found, then the input at tag index 31 is found inside it. Because the button
                    ' is located by position, adding or removing inputs earlier in the form shifts
                    ' which element this returns.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:31")
                End Get
            End Property

            ''' <summary>
            ''' Holds the same find expressions that the control properties use, as standalone
            ''' HtmlFindExpression objects for callers that need the expression rather than the
            ''' element. The property getters do not read these fields, so the two sets of strings
            ''' must be edited together to stay in step.
            ''' </summary>
            Public Class ExpressionDefinitions

                Public XPathEndorsementNumberText As HtmlFindExpression

                Public BackButton As HtmlFindExpression

                Public Sub New()

                    XPathEndorsementNumberText = New HtmlFindExpression("name=XPath_EndorsementNumber", "tagname=input")

                    ' Same chained, position-based expression as the BackButton property: form1
                    ' first, then the input at tag index 31 within it.
                    BackButton = New HtmlFindExpression("name=form1", "|", "tagIndex=input:31")

                End Sub

            End Class

        End Class


    End Class


    ''' <summary>
    ''' Page object for page 2; the only member tied to the browser is the frame accessor, and all
    ''' control lookups go through the nested frame container.
    ''' </summary>
    Public Class PLBrokerageMiscellaneous2Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage
        ''' <summary>
        ''' The URL and Find go to the HtmlPage base. The browser is taken from the Find so that the
        ''' frame accessor can wait on it and enumerate its frames, which means find must not be
        ''' Nothing here.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        ''' <summary>
        ''' Set once in the constructor and only read by FrameVisibleFrame.
        ''' </summary>
        Private _ownerBrowser As Browser

#Region "Default Frames"

        ''' <summary>
        ''' Returns the Frame Element designated by the DefaultFrame Settings.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' Describes the target frame by an empty id, the name visibleFrame, a source page
                ' and a query string that carries a fixed session identifier, index 0 and two
                ' false flags. Each page class has its own literal query, so the frame description
                ' differs between page classes.
                Dim frame As New FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=D74D6435-9C2E-4CEB-9209-89E5DF58566E&Action=Start", 0, False, False)
                ' Blocks until the browser reports a frame matching the description, so the frame
                ' lookup on the next line has a frame to return. Every read of this property waits
                ' again and builds a fresh container.
                _ownerBrowser.WaitForFrame(frame)
                ' Frames(frame) returns the frame's own browser, and its Find is scoped to the
                ' frame's document, so the container's lookups search inside the frame.
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frame).Find)
            End Get
        End Property

#End Region


        ''' <summary>
        ''' Control container for page 2's frame. Besides named fields, it exposes a series of Back
        ''' buttons that differ only by their position among the inputs of form1.
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer


            Public Sub New(ByVal find As Find)
                MyBase.New(find)
            End Sub


            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property


            '''<summary>
            '''The AddButton control.
            '''</summary>
            Public ReadOnly Property AddButton() As HtmlInputButton
                Get
                    ' Matches an input element whose name attribute is Add. The result is typed as
                    ' a button wrapper, so a match of another input type is still returned as
                    ' HtmlInputButton.
                    Return Me.Get(Of HtmlInputButton)("name=Add", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathClaimantText control.
            '''</summary>
            Public ReadOnly Property XPathClaimantText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_Claimant", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathDateofClaimText control.
            '''</summary>
            Public ReadOnly Property XPathDateofClaimText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_DateofClaim", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathClaimsDescTextArea control.
            '''</summary>
            Public ReadOnly Property XPathClaimsDescTextArea() As HtmlTextArea
                Get
                    ' Uses tagname=textarea rather than input, so the match requires a textarea
                    ' element with this name.
                    Return Me.Get(Of HtmlTextArea)("name=XPath_ClaimsDesc", "tagname=textarea")
                End Get
            End Property

            '''<summary>
            '''The BackButton control.
            '''</summary>
            Public ReadOnly Property BackButton() As HtmlInputButton
                Get
                    ' Tag index 35 within form1. The BackButton properties use indices 31 to 37 in
                    ' this class, and each index picks a different element.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:35")
                End Get
            End Property

            '''<summary>
            '''The BackButton0 control.
            '''</summary>
            Public ReadOnly Property BackButton0() As HtmlInputButton
                Get
                    ' Tag index 37 within form1, the highest index used by any button in this
                    ' class.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:37")
                End Get
            End Property

            '''<summary>
            '''The XPathEndorsementNumberText control.
            '''</summary>
            Public ReadOnly Property XPathEndorsementNumberText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_EndorsementNumber", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The BackButton1 control.
            '''</summary>
            Public ReadOnly Property BackButton1() As HtmlInputButton
                Get
                    ' Tag index 31 within form1, the same expression that page 0 uses for its
                    ' BackButton.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:31")
                End Get
            End Property

            '''<summary>
            '''The XPathProfessionalServicesExcludedText control.
            '''</summary>
            Public ReadOnly Property XPathProfessionalServicesExcludedText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_ProfessionalServicesExcluded", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The BackButton2 control.
            '''</summary>
            Public ReadOnly Property BackButton2() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:32")
                End Get
            End Property

            '''<summary>
            '''The BackButton3 control.
            '''</summary>
            Public ReadOnly Property BackButton3() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:36")
                End Get
            End Property

            '''<summary>
            '''The XPathERPEffectiveDateText control.
            '''</summary>
            Public ReadOnly Property XPathERPEffectiveDateText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_ERPEffectiveDate", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathERPExpirationDateText control.
            '''</summary>
            Public ReadOnly Property XPathERPExpirationDateText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_ERPExpirationDate", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathERPPremiumText control.
            '''</summary>
            Public ReadOnly Property XPathERPPremiumText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_ERPPremium", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathERPRetireeEffectiveDateText control.
            '''</summary>
            Public ReadOnly Property XPathERPRetireeEffectiveDateText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_ERPRetireeEffectiveDate", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathERPRetireePremiumText control.
            '''</summary>
            Public ReadOnly Property XPathERPRetireePremiumText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_ERPRetireePremium", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathEntryDetailTextArea control.
            '''</summary>
            Public ReadOnly Property XPathEntryDetailTextArea() As HtmlTextArea
                Get
                    Return Me.Get(Of HtmlTextArea)("name=XPath_EntryDetail", "tagname=textarea")
                End Get
            End Property

            '''<summary>
            '''The XPathOutOfScopeParagraphTextArea control.
            '''</summary>
            Public ReadOnly Property XPathOutOfScopeParagraphTextArea() As HtmlTextArea
                Get
                    Return Me.Get(Of HtmlTextArea)("name=XPath_OutOfScopeParagraph", "tagname=textarea")
                End Get
            End Property

            '''<summary>
            '''The AORuntimeSelectXPathMinimumEarnedPremiumPercentageSelect control.
            '''</summary>
            Public ReadOnly Property AORuntimeSelectXPathMinimumEarnedPremiumPercentageSelect() As HtmlSelect
                Get
                    ' Matches a select element by its name. Choosing an option goes through the
                    ' returned HtmlSelect wrapper.
                    Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MinimumEarnedPremiumPercentage", "tagname=select")
                End Get
            End Property

            '''<summary>
            '''The BackButton4 control.
            '''</summary>
            Public ReadOnly Property BackButton4() As HtmlInputButton
                Get
                    ' Tag index 33 within form1. Together with 31, 32, 35, 36 and 37 above, it
                    ' covers every index from 31 to 37 except 34.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:33")
                End Get
            End Property

            ''' <summary>
            ''' Holds 20 expression fields, one for each control property of this container, with
            ''' identical strings. An edit to a property's locator needs the same edit here.
            ''' </summary>
            Public Class ExpressionDefinitions

                Public AddButton As HtmlFindExpression

                Public XPathClaimantText As HtmlFindExpression

                Public XPathDateofClaimText As HtmlFindExpression

                Public XPathClaimsDescTextArea As HtmlFindExpression

                Public BackButton As HtmlFindExpression

                Public BackButton0 As HtmlFindExpression

                Public XPathEndorsementNumberText As HtmlFindExpression

                Public BackButton1 As HtmlFindExpression

                Public XPathProfessionalServicesExcludedText As HtmlFindExpression

                Public BackButton2 As HtmlFindExpression

                Public BackButton3 As HtmlFindExpression

                Public XPathERPEffectiveDateText As HtmlFindExpression

                Public XPathERPExpirationDateText As HtmlFindExpression

                Public XPathERPPremiumText As HtmlFindExpression

                Public XPathERPRetireeEffectiveDateText As HtmlFindExpression

                Public XPathERPRetireePremiumText As HtmlFindExpression

                Public XPathEntryDetailTextArea As HtmlFindExpression

                Public XPathOutOfScopeParagraphTextArea As HtmlFindExpression

                Public AORuntimeSelectXPathMinimumEarnedPremiumPercentageSelect As HtmlFindExpression

                Public BackButton4 As HtmlFindExpression

                ''' <summary>
                ''' Each field is assigned in the same order as the properties are declared, so a
                ''' missing assignment would leave that field Nothing for callers.
                ''' </summary>
                Public Sub New()

                    AddButton = New HtmlFindExpression("name=Add", "tagname=input")

                    XPathClaimantText = New HtmlFindExpression("name=XPath_Claimant", "tagname=input")

                    XPathDateofClaimText = New HtmlFindExpression("name=XPath_DateofClaim", "tagname=input")

                    XPathClaimsDescTextArea = New HtmlFindExpression("name=XPath_ClaimsDesc", "tagname=textarea")

                    ' Chained expression matching BackButton: form1, then the input at tag index
                    ' 35.
                    BackButton = New HtmlFindExpression("name=form1", "|", "tagIndex=input:35")

                    BackButton0 = New HtmlFindExpression("name=form1", "|", "tagIndex=input:37")

                    XPathEndorsementNumberText = New HtmlFindExpression("name=XPath_EndorsementNumber", "tagname=input")

                    BackButton1 = New HtmlFindExpression("name=form1", "|", "tagIndex=input:31")

                    XPathProfessionalServicesExcludedText = New HtmlFindExpression("name=XPath_ProfessionalServicesExcluded", "tagname=input")

                    BackButton2 = New HtmlFindExpression("name=form1", "|", "tagIndex=input:32")

                    BackButton3 = New HtmlFindExpression("name=form1", "|", "tagIndex=input:36")

                    XPathERPEffectiveDateText = New HtmlFindExpression("name=XPath_ERPEffectiveDate", "tagname=input")

                    XPathERPExpirationDateText = New HtmlFindExpression("name=XPath_ERPExpirationDate", "tagname=input")

                    XPathERPPremiumText = New HtmlFindExpression("name=XPath_ERPPremium", "tagname=input")

                    XPathERPRetireeEffectiveDateText = New HtmlFindExpression("name=XPath_ERPRetireeEffectiveDate", "tagname=input")

                    XPathERPRetireePremiumText = New HtmlFindExpression("name=XPath_ERPRetireePremium", "tagname=input")

                    XPathEntryDetailTextArea = New HtmlFindExpression("name=XPath_EntryDetail", "tagname=textarea")

                    XPathOutOfScopeParagraphTextArea = New HtmlFindExpression("name=XPath_OutOfScopeParagraph", "tagname=textarea")

                    AORuntimeSelectXPathMinimumEarnedPremiumPercentageSelect = New HtmlFindExpression("name=AORuntimeSelect_XPath_MinimumEarnedPremiumPercentage", "tagname=select")

                    ' Last field assigned. It mirrors BackButton4 at tag index 33 within form1.
                    BackButton4 = New HtmlFindExpression("name=form1", "|", "tagIndex=input:33")

                End Sub

            End Class

        End Class


    End Class


    ''' <summary>
    ''' Page object for page 1. It follows the same constructor and frame-wait pattern as page 2,
    ''' but its frame exposes only the endorsement-number field.
    ''' </summary>
    Public Class PLBrokerageMiscellaneous1Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage
        ''' <summary>
        ''' The browser is read from find, so a Find without an associated browser leaves the frame
        ''' accessor unable to wait.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Private _ownerBrowser As Browser

#Region "Default Frames"

        ''' <summary>
        ''' Returns the Frame Element designated by the DefaultFrame Settings.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' Same frame name and source page as the other page classes, but with its own
                ' session identifier in the query string.
                Dim frame As New FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=344F336D-ECD9-4E85-ADE1-2073B36AC7C4&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(frame)
                ' Wraps the frame-scoped Find; lookups made through the result do not see elements
                ' outside the frame.
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frame).Find)
            End Get
        End Property

#End Region


        ''' <summary>
        ''' Control container for page 1's frame; it has one control and one matching expression.
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer


            Public Sub New(ByVal find As Find)
                MyBase.New(find)
            End Sub


            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property


            '''<summary>
            '''The XPathEndorsementNumberText control.
            '''</summary>
            Public ReadOnly Property XPathEndorsementNumberText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_EndorsementNumber", "tagname=input")
                End Get
            End Property

            ''' <summary>
            ''' Carries the single expression that mirrors XPathEndorsementNumberText. It must be
            ''' kept identical to the property's locator by hand.
            ''' </summary>
            Public Class ExpressionDefinitions

                Public XPathEndorsementNumberText As HtmlFindExpression

                Public Sub New()

                    XPathEndorsementNumberText = New HtmlFindExpression("name=XPath_EndorsementNumber", "tagname=input")

                End Sub

            End Class

        End Class


    End Class


    Partial Public Class PLBrokerageMiscellaneous3Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage
        ''' <summary>
        ''' Constructor for the partial page 3 class; it stores the Find's browser for the frame
        ''' accessor, like the other pages.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Private _ownerBrowser As Browser

#Region "Default Frames"

        ''' <summary>
        ''' Returns the Frame Element designated by the DefaultFrame Settings.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' Frame description for page 3. It differs from the other pages only in the
                ' session identifier inside the query string.
                Dim frame As New FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=044B4FB6-C247-43AC-860E-5E110A4E0A07&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(frame)
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frame).Find)
            End Get
        End Property

#End Region


        Partial Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer


            ''' <summary>
            ''' The container only scopes lookups to the given Find and holds no other state, so
            ''' building many instances through FrameVisibleFrame is harmless apart from the wait
            ''' each time.
            ''' </summary>
            Public Sub New(ByVal find As Find)
                MyBase.New(find)
            End Sub


            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    ' Refers to an ExpressionDefinitions type that is not declared in this part of
                    ' the partial class, and creates a new instance on each read.
                    Return New ExpressionDefinitions()
                End Get
            End Property


            '''<summary>
            '''The AddButton control.
            '''</summary>
            Public ReadOnly Property AddButton() As HtmlInputButton
                Get
                    ' Same locator as page 2's AddButton, so both pages find their Add input by
                    ' name rather than by position.
                    Return Me.Get(Of HtmlInputButton)("name=Add", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The XPathSpecifiedExcludedEntityText control.
            '''</summary>
            Public ReadOnly Property XPathSpecifiedExcludedEntityText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_SpecifiedExcludedEntity", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The BackButton control.
            '''</summary>
            Public ReadOnly Property BackButton() As HtmlInputButton
                Get
                    ' Tag index 32 within form1. In page 2 the same index belongs to BackButton2,
                    ' so the index-to-name mapping is specific to each page.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:32")
                End Get
            End Property

            '''<summary>
            '''The XPathEndorsementNumberText control.
            '''</summary>
            Public ReadOnly Property XPathEndorsementNumberText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_EndorsementNumber", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The BackButton0 control.
            '''</summary>
            Public ReadOnly Property BackButton0() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:37")
                End Get
            End Property

            '''<summary>
            '''The BackButton1 control.
            '''</summary>
            Public ReadOnly Property BackButton1() As HtmlInputButton
                Get
                    ' Tag index 31 within form1, the index used by page 0's BackButton and page
                    ' 2's BackButton1.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:31")
                End Get
            End Property

            '''<summary>
            '''The XPathPolicyNumberChangeText control.
            '''</summary>
            Public ReadOnly Property XPathPolicyNumberChangeText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)("name=XPath_PolicyNumberChange", "tagname=input")
                End Get
            End Property

            '''<summary>
            '''The BackButton2 control.
            '''</summary>
            Public ReadOnly Property BackButton2() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:33")
                End Get
            End Property

            '''<summary>
            '''The BackButton3 control.
            '''</summary>
            Public ReadOnly Property BackButton3() As HtmlInputButton
                Get
                    ' Tag index 29 within form1, the lowest position used by any button in these
                    ' pages. It depends on the form keeping its leading inputs in the same order.
                    Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:29")
                End Get
            End Property

        End Class


    End Class


End Class
