' Adds locators and typed control accessors to the frame wrapper nested in
' PLBrokerageMiscellaneousPage, and defines a second page class whose FrameVisibleFrame property
' blocks until its named frame loads and then wraps that frame's Find. Calls run from page to
' frame wrapper to control. A control property only makes sense on a wrapper built from the
' frame's Find, so callers go through FrameVisibleFrame first. ExpressionDefinitions and the
' properties hold the same clause strings side by side, and nothing ties them together except
' matching literals. Option Strict Off lets this file use late binding and implicit narrowing
' conversions.
Option Strict Off
Imports System
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.TestTemplates
Imports ArtOfTest.WebAii.Win32
Imports ArtOfTest.WebAii.Win32.Dialogs
Imports ArtOfTest.Common.UnitTesting

Partial Public Class Pages

	Partial Public Class PLBrokerageMiscellaneousPage
		Inherits HtmlPage


		Partial Public Class FrameVisibleFrameFrame
			Inherits HtmlElementContainer

#Region "Expression Definitions"
			''' <summary>
			''' Bundles one HtmlFindExpression per control so tests can pass a locator to Find or
			''' wait calls without first fetching the element; within one expression every clause
			''' must match the same element. The fields are set by their initialisers, so every
			''' instance starts with identical expressions, and changing a field on one instance
			''' leaves later instances untouched.
			''' </summary>
			Public Class ExpressionDefinitions
				''' <summary>
				''' Located by name attribute plus tag, which keeps working when inputs are added or
				''' removed elsewhere in the form, unlike the positional Back button locators.
				''' </summary>
				Public XPathEndorsementNumberText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_EndorsementNumber", _
"tagname=input" _
 )

				''' <summary>
				''' The "|" chains two searches: find the element named form1, then, inside it, the
				''' input at tag index 31. Because the match is positional, inserting or removing an
				''' input ahead of it changes which control is hit. The BackButton expressions
				''' differ only in that index (BackButton 29, BackButton0 31, BackButton3 33,
				''' BackButton2 36, BackButton5 37, BackButton4 42, BackButton1 49, BackButton6 51),
				''' and that number is all that tells them apart.
				''' </summary>
				Public BackButton0 As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:31" _
 )

				''' <summary>
				''' The tagname clause limits the match to select elements, so an input or textarea
				''' with the same name attribute is not picked up.
				''' </summary>
				Public AORuntimeSelectXPathCancelIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_CancelIndicator", _
"tagname=select" _
 )

				Public AORuntimeSelectXPathReturnUnearnedPremiumIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_ReturnUnearnedPremiumIndicator", _
"tagname=select" _
 )

				Public AORuntimeSelectXPathReturnEarnedPremiumIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_ReturnEarnedPremiumIndicator", _
"tagname=select" _
 )

				Public XPathReturnedPremiumAmountText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_ReturnedPremiumAmount", _
"tagname=input" _
 )

				Public AORuntimeSelectXPathSendPremiumBillIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_SendPremiumBillIndicator", _
"tagname=select" _
 )

				Public AORuntimeSelectXPathPremiumRefundIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_PremiumRefundIndicator", _
"tagname=select" _
 )

				Public AORuntimeSelectXPathOtherIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_OtherIndicator", _
"tagname=select" _
 )

				''' <summary>
				''' Matched as a textarea, so a wrapper type meant for input elements does not fit
				''' it; the same holds for XPathReasonTextArea below.
				''' </summary>
				Public XPathOtherDescriptionTextArea As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_OtherDescription", _
"tagname=textarea" _
 )

				Public AORuntimeSelectXPathReasonIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_ReasonIndicator", _
"tagname=select" _
 )

				Public XPathReasonTextArea As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_Reason", _
"tagname=textarea" _
 )

				Public BackButton1 As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:49" _
 )

				Public AORuntimeSelectXPathNonrenewalIndicatorSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_NonrenewalIndicator", _
"tagname=select" _
 )

				Public BackButton2 As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:36" _
 )

				Public AORuntimeSelectXPathMinimumEarnedPremiumPercentageSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_MinimumEarnedPremiumPercentage", _
"tagname=select" _
 )

				Public BackButton3 As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:33" _
 )

				Public BackButton As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:29" _
 )

				''' <summary>
				''' Matched by name=Add, so any input with that name qualifies whatever caption it
				''' shows.
				''' </summary>
				Public AddButton As HtmlFindExpression = New HtmlFindExpression( _
"name=Add", _
"tagname=input" _
 )

				''' <summary>
				''' The NameID controls below are matched by id instead of name; id values are meant
				''' to be unique in an HTML document, so these need no positional index.
				''' </summary>
				Public NameIDnewSearchButton As HtmlFindExpression = New HtmlFindExpression( _
"id=NameIDnewSearch", _
"tagname=input" _
 )

				Public NameIDLastNameText As HtmlFindExpression = New HtmlFindExpression( _
"id=NameID_LastName", _
"tagname=input" _
 )

				Public NameIDFirstNameText As HtmlFindExpression = New HtmlFindExpression( _
"id=NameID_FirstName", _
"tagname=input" _
 )

				Public NameIDCompanyNameText As HtmlFindExpression = New HtmlFindExpression( _
"id=NameID_CompanyName", _
"tagname=input" _
 )

				Public NameIDSocialSecurityText As HtmlFindExpression = New HtmlFindExpression( _
"id=NameID_SocialSecurity", _
"tagname=input" _
 )

				Public NameIDTaxIdText As HtmlFindExpression = New HtmlFindExpression( _
"id=NameID_TaxId", _
"tagname=input" _
 )

				Public NameIDsearchButton As HtmlFindExpression = New HtmlFindExpression( _
"id=NameIDsearch", _
"tagname=input" _
 )

				''' <summary>
				''' Matched on the value attribute, which is the caption the button shows, so
				''' renaming the caption breaks this locator even if nothing else on the form
				''' changes.
				''' </summary>
				Public SelectClientButton As HtmlFindExpression = New HtmlFindExpression( _
"value=Continue", _
"tagname=input" _
 )

				Public BackButton4 As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:42" _
 )

				Public BackButton5 As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:37" _
 )

				Public XPathDefenseAttorneyNameText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_DefenseAttorneyName", _
"tagname=input" _
 )

				Public XPathFirmNameText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_FirmName", _
"tagname=input" _
 )

				Public XPathFirmAddress1Text As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_FirmAddress1", _
"tagname=input" _
 )

				Public XPathFirmAddress2Text As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_FirmAddress2", _
"tagname=input" _
 )

				Public XPathFirmCityText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_FirmCity", _
"tagname=input" _
 )

				Public AORuntimeSelectXPathFirmStateSelect As HtmlFindExpression = New HtmlFindExpression( _
"name=AORuntimeSelect_XPath_FirmState", _
"tagname=select" _
 )

				Public XPathFirmZipCodeText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_FirmZipCode", _
"tagname=input" _
 )

				Public XPathPartnerBillingRateText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_PartnerBillingRate", _
"tagname=input" _
 )

				Public XPathAssociateBillingRateText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_AssociateBillingRate", _
"tagname=input" _
 )

				Public XPathParalegalBillingRateText As HtmlFindExpression = New HtmlFindExpression( _
"name=XPath_ParalegalBillingRate", _
"tagname=input" _
 )

				Public BackButton6 As HtmlFindExpression = New HtmlFindExpression( _
"name=form1", _
"|", _
"tagIndex=input:51" _
 )

			End Class

#End Region

#Region "HtmlControls"

#End Region

#Region "Children found thru FindExpression definition"
			''' <summary>
			''' Each property below repeats the clause strings of the ExpressionDefinitions field
			''' with the same name and calls Get on every read, so the result reflects the frame as
			''' it is at that moment and no element is stored. A locator edited in one place must be
			''' edited in the other, or the two will address different controls.
			''' </summary>
			Public ReadOnly Property AORuntimeSelectXPathMinimumEarnedPremiumPercentageSelect() As HtmlSelect
				Get
					Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_MinimumEarnedPremiumPercentage", "tagname=select")
				End Get
			End Property

			Public ReadOnly Property BackButton3() As HtmlInputButton
				Get
					' Same chained, positional lookup as the BackButton3 expression: input index
					' 33 inside form1.
					Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:33")
				End Get
			End Property

			Public ReadOnly Property BackButton() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:29")
				End Get
			End Property

			Public ReadOnly Property AddButton() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("name=Add", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property NameIDnewSearchButton() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("id=NameIDnewSearch", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property NameIDLastNameText() As HtmlInputText
				Get
					' Typed as HtmlInputText so the caller gets text-entry members; the tag clause
					' only guarantees an input element, not its type attribute.
					Return Me.Get(Of HtmlInputText)("id=NameID_LastName", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property NameIDFirstNameText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("id=NameID_FirstName", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property NameIDCompanyNameText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("id=NameID_CompanyName", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property NameIDSocialSecurityText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("id=NameID_SocialSecurity", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property NameIDTaxIdText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("id=NameID_TaxId", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property NameIDsearchButton() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("id=NameIDsearch", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property SelectClientButton() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("value=Continue", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property BackButton4() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:42")
				End Get
			End Property

			Public ReadOnly Property BackButton5() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:37")
				End Get
			End Property

			Public ReadOnly Property XPathDefenseAttorneyNameText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_DefenseAttorneyName", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property XPathFirmNameText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_FirmName", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property XPathFirmAddress1Text() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_FirmAddress1", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property XPathFirmAddress2Text() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_FirmAddress2", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property XPathFirmCityText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_FirmCity", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property AORuntimeSelectXPathFirmStateSelect() As HtmlSelect
				Get
					' This is the only firm field that is a select, so setting it goes through
					' HtmlSelect members rather than text entry.
					Return Me.Get(Of HtmlSelect)("name=AORuntimeSelect_XPath_FirmState", "tagname=select")
				End Get
			End Property

			Public ReadOnly Property XPathFirmZipCodeText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_FirmZipCode", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property XPathPartnerBillingRateText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_PartnerBillingRate", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property XPathAssociateBillingRateText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_AssociateBillingRate", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property XPathParalegalBillingRateText() As HtmlInputText
				Get
					Return Me.Get(Of HtmlInputText)("name=XPath_ParalegalBillingRate", "tagname=input")
				End Get
			End Property

			Public ReadOnly Property BackButton6() As HtmlInputButton
				Get
					Return Me.Get(Of HtmlInputButton)("name=form1", "|", "tagIndex=input:51")
				End Get
			End Property

#End Region

		End Class

	End Class

	Partial Public Class PLBrokerageMiscellaneous0Page
		Inherits HtmlPage
		' Member variable to store the reference to the the Browser object
		Private _ownerBrowser As Browser


		''' <summary>
		''' Keeps the browser that owns the supplied Find, because FrameVisibleFrame looks up frames
		''' through that browser's frame collection and not through the page's own Find.
		''' </summary>
		Public Sub New(ByVal url As String, ByVal find As Find)
			MyBase.New(url, find)
			_ownerBrowser = find.AssociatedBrowser
		End Sub 'New


#Region "Frames Found thru FrameInfo definition"


		''' <summary>
		''' Each read rebuilds the frame descriptor, waits again and returns a new wrapper, so a
		''' caller that uses several controls can hold on to the returned wrapper instead of paying
		''' for the wait each time.
		''' </summary>
		Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
			Get
				' Describes the frame by an empty id, the name visibleFrame, a source URL, a query
				' string and frame index 0. The query repeats the session identifier that
				' Pages.PLBrokerageMiscellaneous0 puts in this page's URL, so changing one literal
				' without the other makes them disagree.
				Dim info As FrameInfo = New FrameInfo("", "visibleFrame", "http://appserver.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=36F33681-C83D-472E-B567-BA151D288FD9&Action=Start", 0, False, False)
				' Blocks until the browser reports a frame matching the descriptor, so the Frames
				' lookup on the next line runs against a loaded frame.
				_ownerBrowser.WaitForFrame(info)

				' Using the frame's Find instead of the page's limits every control search in the
				' wrapper to the frame's document.
				Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(info).Find)
			End Get
		End Property
#End Region

	End Class

End Class
