' Locates the input controls of several web screens for UI tests built on the WebAii framework:
' three numbered brokerage pages whose fields sit inside a frame named "visibleFrame", and two
' policy-list pages whose controls sit in the top document. Each frame-based page keeps the
' browser behind the Find it was built with. Its FrameVisibleFrame property waits for the frame
' and wraps the frame's own Find in a nested container, whose properties search for controls each
' time they are read. On the fourth, fifth and sixth brokerage pages and the first policy list,
' each control is described twice, once as a typed property and once as a stored
' HtmlFindExpression in ExpressionDefinitions, and both use identical clauses.
Option Strict Off
Option Explicit On


Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.TestTemplates
Imports ArtOfTest.Common
Imports ArtOfTest.WebAii.Design
Imports ArtOfTest.WebAii.Design.Execution
Imports System

Partial Public Class Pages

    Partial Public Class PLBrokerageMiscellaneous3Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Partial Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer


            ''' <summary>
            ''' Stored search descriptions for the third brokerage page's frame. Fields are
            ''' initialised per instance, so every new ExpressionDefinitions builds all nine
            ''' expressions again.
            ''' </summary>
            Public Class ExpressionDefinitions
                ''' <summary>
                ''' All clauses in one expression must match, so this finds an input element whose
                ''' name attribute is "Add".
                ''' </summary>
                Public AddButton As HtmlFindExpression = New HtmlFindExpression(New String() {"name=Add", "tagname=input"})
                Public XPathSpecifiedExcludedEntityText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_SpecifiedExcludedEntity", "tagname=input"})
                ''' <summary>
                ''' The "|" splits the search into a chain: first the element named form1 is found,
                ''' then inside it the input at tag index 32, counted among input tags only. Because
                ''' this depends on position, adding or removing an input ahead of it in the form
                ''' moves the match to a different control.
                ''' </summary>
                Public BackButton As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:32"})
                Public XPathEndorsementNumberText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_EndorsementNumber", "tagname=input"})
                ''' <summary>
                ''' BackButton, BackButton0, BackButton1, BackButton2 and BackButton3 differ only in
                ''' tag index (32, 37, 31, 33, 29), so the numeric suffix says nothing about
                ''' position or order on screen.
                ''' </summary>
                Public BackButton0 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:37"})
                Public BackButton1 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:31"})
                ''' <summary>
                ''' Text inputs are matched by name and tag, so they keep matching when other inputs
                ''' are added or removed, unlike the index-based buttons.
                ''' </summary>
                Public XPathPolicyNumberChangeText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_PolicyNumberChange", "tagname=input"})
                Public BackButton2 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:33"})
                Public BackButton3 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:29"})
            End Class
        End Class
    End Class

    ''' <summary>
    ''' Fourth brokerage page. All its controls live in the "visibleFrame" frame, so it exposes only
    ''' the frame accessor and the nested container.
    ''' </summary>
    Public Class PLBrokerageMiscellaneous4Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage
        ''' <summary>
        ''' Browser that owns the Find passed to the constructor. The frame accessor needs it
        ''' because frames are awaited and listed on the browser, not on the page's Find.
        ''' </summary>
        Private _ownerBrowser As Browser

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            ' Captured once here, so every later frame lookup on this page goes to that same
            ' browser.
            _ownerBrowser = find.AssociatedBrowser
        End Sub


        ''' <summary>
        ''' Each read builds the frame description anew, waits for the frame and returns a new
        ''' container. Nothing is cached, so every call looks the frame up again.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' Arguments are an empty first value, the frame name "visibleFrame", the runtime
                ' page address, a query string with a fixed session value, 0, and two False flags.
                ' Each brokerage page class carries its own session value here.
                Dim info As FrameInfo = New FrameInfo("", "visibleFrame", "http://appserver.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=82C4DF3C-F8E6-4E16-957F-CF25EA773C67&Action=Start", 0, False, False)
                ' Blocks until the browser has a frame matching info, so the lookup on the next
                ' line does not run before the frame exists.
                _ownerBrowser.WaitForFrame(info)
                ' Frames(info).Find is scoped to that frame's document. Handing it to the
                ' container makes every property search inside the frame only.
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(info).Find)
            End Get
        End Property
        ''' <summary>
        ''' Container for the frame's document. Its properties call Get with the same clauses as the
        ''' same-named field in ExpressionDefinitions, so a change to one must be copied to the
        ''' other.
        ''' </summary>
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As Find)
                MyBase.New(find)
            End Sub

            ''' <summary>
            ''' Returns a new ExpressionDefinitions on every read. A test that changes one of its
            ''' fields affects only that instance, never the properties or later reads.
            ''' </summary>
            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property


            ''' <summary>
            ''' Looks the input up anew on every read rather than caching it.
            ''' </summary>
            Public ReadOnly Property XPathEndorsementNumberText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_EndorsementNumber", "tagname=input"})
                End Get
            End Property

            ''' <summary>
            ''' Positional match: the input at tag index 31 inside form1. On this page BackButton,
            ''' BackButton0 and BackButton1 map to indexes 31, 33 and 35.
            ''' </summary>
            Public ReadOnly Property BackButton() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:31"})
                End Get
            End Property

            Public ReadOnly Property XPathCoinsurancePctText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_CoinsurancePct", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property BackButton0() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:33"})
                End Get
            End Property

            Public ReadOnly Property XPathLiabilitySubLimitText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_LiabilitySubLimit", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property XPathLiabilityLimitEachClaimText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_LiabilityLimitEachClaim", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property XPathAggregateLimitAllClaimsText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_AggregateLimitAllClaims", "tagname=input"})
                End Get
            End Property

            ''' <summary>
            ''' The same name maps to different positions on different pages. BackButton1 is index
            ''' 35 here, 37 on the fifth page and 31 on the third, so these lookups cannot be copied
            ''' between pages without checking the index.
            ''' </summary>
            Public ReadOnly Property BackButton1() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:35"})
                End Get
            End Property

            ''' <summary>
            ''' Stored forms of the seven lookups above, in the same order and with the same
            ''' clauses.
            ''' </summary>
            Public Class ExpressionDefinitions
                Public XPathEndorsementNumberText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_EndorsementNumber", "tagname=input"})
                Public BackButton As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:31"})
                Public XPathCoinsurancePctText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_CoinsurancePct", "tagname=input"})
                Public BackButton0 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:33"})
                Public XPathLiabilitySubLimitText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_LiabilitySubLimit", "tagname=input"})
                Public XPathLiabilityLimitEachClaimText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_LiabilityLimitEachClaim", "tagname=input"})
                Public XPathAggregateLimitAllClaimsText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_AggregateLimitAllClaims", "tagname=input"})
                Public BackButton1 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:35"})
            End Class
        End Class

    End Class

    ''' <summary>
    ''' Fifth brokerage page. It has the same structure as the fourth, with its own session value in
    ''' the frame description and extra parent-company and sub-limit inputs.
    ''' </summary>
    Public Class PLBrokerageMiscellaneous5Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage
        Private _ownerBrowser As Browser

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' Same frame name and address as the fourth page; only the session value in the
                ' query differs.
                Dim info As FrameInfo = New FrameInfo("", "visibleFrame", "http://appserver.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=9769B8C7-3C84-4B44-93AD-8DA3ED8DABC4&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(info)
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(info).Find)
            End Get
        End Property
        ''' <summary>
        ''' Exposes nine controls: six text inputs matched by name, and three form1 inputs at tag
        ''' indexes 31, 33 and 37.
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


            Public ReadOnly Property XPathEndorsementNumberText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_EndorsementNumber", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property BackButton() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:31"})
                End Get
            End Property

            Public ReadOnly Property XPathLiabilitySubLimitText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_LiabilitySubLimit", "tagname=input"})
                End Get
            End Property


            Public ReadOnly Property BackButton0() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:33"})
                End Get
            End Property

            Public ReadOnly Property XPathParentCompanyText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_ParentCompany", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property XPathPropertyDamageLiabilitySubLimitText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_PropertyDamageLiabilitySubLimit", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property XPathDefenseCostsLiabilitySubLimitText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_DefenseCostsLiabilitySubLimit", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property XPathPollutantsLiabilitySubLimitText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_PollutantsLiabilitySubLimit", "tagname=input"})
                End Get
            End Property

            Public ReadOnly Property BackButton1() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:37"})
                End Get
            End Property
            ''' <summary>
            ''' Each field repeats the clauses of the property with the same name. When adding or
            ''' renaming a control, change both.
            ''' </summary>
            Public Class ExpressionDefinitions
                Public XPathEndorsementNumberText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_EndorsementNumber", "tagname=input"})
                Public BackButton As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:31"})
                Public XPathLiabilitySubLimitText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_LiabilitySubLimit", "tagname=input"})
                Public BackButton0 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:33"})
                Public XPathParentCompanyText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_ParentCompany", "tagname=input"})
                Public XPathPropertyDamageLiabilitySubLimitText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_PropertyDamageLiabilitySubLimit", "tagname=input"})
                Public XPathDefenseCostsLiabilitySubLimitText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_DefenseCostsLiabilitySubLimit", "tagname=input"})
                Public XPathPollutantsLiabilitySubLimitText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_PollutantsLiabilitySubLimit", "tagname=input"})
                Public BackButton1 As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:37"})
            End Class
        End Class

    End Class

    ''' <summary>
    ''' Sixth brokerage page. Inside the frame it exposes only the endorsement number input and one
    ''' positional button.
    ''' </summary>
    Public Class PLBrokerageMiscellaneous6Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage
        Private _ownerBrowser As Browser

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub


        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                ' Again the "visibleFrame" frame, with a session value in the query that is
                ' specific to this page. The wait on the next line uses this same description.
                Dim info As FrameInfo = New FrameInfo("", "visibleFrame", "http://appserver.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=A1554D0F-8027-4987-A148-81EDA33352D2&Action=Start", 0, False, False)
                _ownerBrowser.WaitForFrame(info)
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(info).Find)
            End Get
        End Property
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


            Public ReadOnly Property XPathEndorsementNumberText() As HtmlInputText
                Get
                    Return Me.Get(Of HtmlInputText)(New String() {"name=XPath_EndorsementNumber", "tagname=input"})
                End Get
            End Property

            ''' <summary>
            ''' Index 31 inside form1, the same position that BackButton uses on the fourth and
            ''' fifth pages.
            ''' </summary>
            Public ReadOnly Property BackButton() As HtmlInputButton
                Get
                    Return Me.Get(Of HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:31"})
                End Get
            End Property


            ''' <summary>
            ''' Two stored expressions that mirror the two properties above.
            ''' </summary>
            Public Class ExpressionDefinitions
                Public XPathEndorsementNumberText As HtmlFindExpression = New HtmlFindExpression(New String() {"name=XPath_EndorsementNumber", "tagname=input"})
                Public BackButton As HtmlFindExpression = New HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:31"})
            End Class
        End Class

    End Class

    ''' <summary>
    ''' Policy-list page whose controls are searched in the page's own document. Unlike the
    ''' brokerage pages, it keeps no browser reference and waits for no frame.
    ''' </summary>
    Public Class JALRITOPolicyList0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage


        ''' <summary>
        ''' Only passes url and find to HtmlPage; no other state is kept, since no frame lookup is
        ''' needed.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub


        ''' <summary>
        ''' A new instance on each read, so edits to its fields never reach the properties below.
        ''' </summary>
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        Public ReadOnly Property ActionSelect() As HtmlSelect
            Get
                ' Both clauses must match. The clauses are listed in the opposite order from
                ' JALRITOPolicyListPage.ActionSelect.
                Return Me.Get(Of HtmlSelect)(New String() {"tagname=select", "name=Action"})
            End Get
        End Property

        ''' <summary>
        ''' Matched by the name "Go" on an input element; no index is involved, so layout changes
        ''' around it do not move the match.
        ''' </summary>
        Public ReadOnly Property GoButton() As HtmlInputButton
            Get
                Return Me.Get(Of HtmlInputButton)(New String() {"name=Go", "tagname=input"})
            End Get
        End Property

        Public Class ExpressionDefinitions
            ''' <summary>
            ''' Same two clauses as the ActionSelect property, in the same order.
            ''' </summary>
            Public ActionSelect As HtmlFindExpression = New HtmlFindExpression(New String() {"tagname=select", "name=Action"})
            Public GoButton As HtmlFindExpression = New HtmlFindExpression(New String() {"name=Go", "tagname=input"})
        End Class

    End Class

    Partial Public Class JALRITOPolicyListPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage


        ''' <summary>
        ''' Like the other policy-list page, this adds no state beyond what HtmlPage keeps.
        ''' </summary>
        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub


        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        ''' <summary>
        ''' Same clauses as GoButton on JALRITOPolicyList0Page, so both pages find this control by
        ''' the same rule.
        ''' </summary>
        Public ReadOnly Property GoButton() As HtmlInputButton
            Get
                Return Me.Get(Of HtmlInputButton)(New String() {"name=Go", "tagname=input"})
            End Get
        End Property

        ''' <summary>
        ''' Text box matched by its name attribute FilterPolicyNumber on an input element.
        ''' </summary>
        Public ReadOnly Property FilterPolicyNumberText() As HtmlInputText
            Get
                Return Me.Get(Of HtmlInputText)(New String() {"name=FilterPolicyNumber", "tagname=input"})
            End Get
        End Property

        ''' <summary>
        ''' Matched by id rather than name, unlike the other controls on these pages. Renaming the
        ''' element's id in the markup breaks this lookup, but changing its name does not.
        ''' </summary>
        Public ReadOnly Property BtnApplyFilterButton() As HtmlInputButton
            Get
                Return Me.Get(Of HtmlInputButton)(New String() {"id=btnApplyFilter", "tagname=input"})
            End Get
        End Property

        Public ReadOnly Property ActionSelect() As HtmlSelect
            Get
                Return Me.Get(Of HtmlSelect)(New String() {"name=Action", "tagname=select"})
            End Get
        End Property

        Partial Public Class ExpressionDefinitions
        End Class

    End Class

End Class
