Option Strict Off
Option Explicit On

Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.TestTemplates

Partial Public Class Pages

    Partial Public Class JALRITOPolicyListPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Partial Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=Go, tagname=input"
            '''</summary>
            Public GoButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=FilterPolicyNumber, tagname=input"
            '''</summary>
            Public FilterPolicyNumberText As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "id=btnApplyFilter, tagname=input"
            '''</summary>
            Public BtnApplyFilterButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=Action, tagname=select"
            '''</summary>
            Public ActionSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                GoButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Go", "tagname=input"})

                FilterPolicyNumberText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=FilterPolicyNumber", "tagname=input"})

                BtnApplyFilterButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=btnApplyFilter", "tagname=input"})

                ActionSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Action", "tagname=select"})
            End Sub
        End Class

    End Class

    Public Class JALRITOChangeEffectivePage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledMonthSelect' element found in the page using an expression defined in Expressions.ScheduledMonthSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledMonthSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=ScheduledMonth", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledDaySelect' element found in the page using an expression defined in Expressions.ScheduledDaySelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledDaySelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=ScheduledDay", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledYearText' element found in the page using an expression defined in Expressions.ScheduledYearText
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledYearText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=ScheduledYear", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'BtnSubmitButton' element found in the page using an expression defined in Expressions.BtnSubmitButton
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property BtnSubmitButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"tagname=input", "name=btnSubmit"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=ScheduledMonth, tagname=select"
            '''</summary>
            Public ScheduledMonthSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=ScheduledDay, tagname=select"
            '''</summary>
            Public ScheduledDaySelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=ScheduledYear, tagname=input"
            '''</summary>
            Public ScheduledYearText As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "tagname=input, name=btnSubmit"
            '''</summary>
            Public BtnSubmitButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                ScheduledMonthSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=ScheduledMonth", "tagname=select"})

                ScheduledDaySelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=ScheduledDay", "tagname=select"})

                ScheduledYearText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=ScheduledYear", "tagname=input"})

                BtnSubmitButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"tagname=input", "name=btnSubmit"})
            End Sub
        End Class

    End Class

    Public Class VeltabexIntermediariesPage
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Private _ownerBrowser As Browser

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets "visibleFrame" frame
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                Dim frameInfo As FrameInfo = New FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=4DC6B3FE-D33A-46E3-9684-B26B69C0B3B1", 0, False, False)

                ' Wait for the frame before getting it (waits for the rendered event too)
                _ownerBrowser.WaitForFrame(frameInfo)

                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the elements inside of the visibleFrame frame.
        '''    By using `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As Find)
                MyBase.New(find)
            End Sub

            '''_____________________________________________________________________________
            '''<summary>
            '''    Provides access to the HTML elements found in the page. By using 
            '''    `Expressions` you enable `intellisense` while writing automated tests.
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''   Gets the 'ForwardButton' element found in the page using an expression defined in Expressions.ForwardButton
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property ForwardButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=form1", "|", "tagIndex=input:92"})
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''   Gets the 'AORuntimeSelectXPathAssignedUnderwriterSelect' element found in the page using an expression defined in Expressions.AORuntimeSelectXPathAssignedUnderwriterSelect
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property AORuntimeSelectXPathAssignedUnderwriterSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_XPath_AssignedUnderwriter", "tagname=select"})
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''   Gets the 'ActionTableCell' element found in the page using an expression defined in Expressions.ActionTableCell
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property ActionTableCell() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTableCell
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTableCell)(New String() {"TextContent=Action", "tagname=td"})
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''   Gets the 'AORuntimeSelectTransactionActionSelect' element found in the page using an expression defined in Expressions.AORuntimeSelectTransactionActionSelect
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property AORuntimeSelectTransactionActionSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=AORuntimeSelect_Transaction_Action", "tagname=select"})
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''   Gets the 'XPathTransactionCommentTextArea' element found in the page using an expression defined in Expressions.XPathTransactionCommentTextArea
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property XPathTransactionCommentTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)(New String() {"name=XPath_Transaction_Comment", "tagname=textarea"})
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''    Provides access to the HTML elements found in the page. By using 
            '''    `Expressions` you enable `intellisense` while writing automated tests.
            '''</summary>
            '''_____________________________________________________________________________
            Public Class ExpressionDefinitions
                '''<summary>
                '''   Get value of expression used to find element: "name=form1, |, tagIndex=input:92"
                '''</summary>
                Public ForwardButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                '''<summary>
                '''   Get value of expression used to find element: "name=AORuntimeSelect_XPath_AssignedUnderwriter, tagname=select"
                '''</summary>
                Public AORuntimeSelectXPathAssignedUnderwriterSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                '''<summary>
                '''   Get value of expression used to find element: "TextContent=Action, tagname=td"
                '''</summary>
                Public ActionTableCell As ArtOfTest.WebAii.Core.HtmlFindExpression

                '''<summary>
                '''   Get value of expression used to find element: "name=AORuntimeSelect_Transaction_Action, tagname=select"
                '''</summary>
                Public AORuntimeSelectTransactionActionSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                '''<summary>
                '''   Get value of expression used to find element: "name=XPath_Transaction_Comment, tagname=textarea"
                '''</summary>
                Public XPathTransactionCommentTextArea As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public Sub New()

                    ForwardButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=form1", "|", "tagIndex=input:92"})

                    AORuntimeSelectXPathAssignedUnderwriterSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_XPath_AssignedUnderwriter", "tagname=select"})

                    ActionTableCell = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"TextContent=Action", "tagname=td"})

                    AORuntimeSelectTransactionActionSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=AORuntimeSelect_Transaction_Action", "tagname=select"})

                    XPathTransactionCommentTextArea = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=XPath_Transaction_Comment", "tagname=textarea"})
                End Sub
            End Class

        End Class

    End Class

    Public Class VeltabexIntermediaries0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Private _ownerBrowser As Browser

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
            _ownerBrowser = find.AssociatedBrowser
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets "visibleFrame" frame
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame
            Get
                Dim frameInfo As FrameInfo = New FrameInfo("", "visibleFrame", "http://policyadmin.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=A5625CAA-DC05-4A09-BA25-3864AED41A47", 0, False, False)

                ' Wait for the frame before getting it (waits for the rendered event too)
                _ownerBrowser.WaitForFrame(frameInfo)

                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameInfo).Find)
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the elements inside of the visibleFrame frame.
        '''    By using `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class FrameVisibleFrameFrame
            Inherits ArtOfTest.WebAii.TestTemplates.HtmlElementContainer

            Public Sub New(ByVal find As Find)
                MyBase.New(find)
            End Sub

            '''_____________________________________________________________________________
            '''<summary>
            '''    Provides access to the HTML elements found in the page. By using 
            '''    `Expressions` you enable `intellisense` while writing automated tests.
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property Expressions() As ExpressionDefinitions
                Get
                    Return New ExpressionDefinitions()
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''   Gets the 'BtnSubmitButton' element found in the page using an expression defined in Expressions.BtnSubmitButton
            '''</summary>
            '''_____________________________________________________________________________
            Public ReadOnly Property BtnSubmitButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
                Get
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"id=btnSubmit", "tagname=input"})
                End Get
            End Property

            '''_____________________________________________________________________________
            '''<summary>
            '''    Provides access to the HTML elements found in the page. By using 
            '''    `Expressions` you enable `intellisense` while writing automated tests.
            '''</summary>
            '''_____________________________________________________________________________
            Public Class ExpressionDefinitions
                '''<summary>
                '''   Get value of expression used to find element: "id=btnSubmit, tagname=input"
                '''</summary>
                Public BtnSubmitButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public Sub New()

                    BtnSubmitButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"id=btnSubmit", "tagname=input"})
                End Sub
            End Class

        End Class

    End Class

    Public Class JALRITOChangeEffective0Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ReasonSelect' element found in the page using an expression defined in Expressions.ReasonSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ReasonSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=Reason", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'CancellationMethodSelect' element found in the page using an expression defined in Expressions.CancellationMethodSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property CancellationMethodSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=CancellationMethod", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'DescriptionTextArea' element found in the page using an expression defined in Expressions.DescriptionTextArea
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property DescriptionTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)(New String() {"name=Description", "tagname=textarea"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledMonthSelect' element found in the page using an expression defined in Expressions.ScheduledMonthSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledMonthSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=ScheduledMonth", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledDaySelect' element found in the page using an expression defined in Expressions.ScheduledDaySelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledDaySelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=ScheduledDay", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledYearText' element found in the page using an expression defined in Expressions.ScheduledYearText
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledYearText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"name=ScheduledYear", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=Reason, tagname=select"
            '''</summary>
            Public ReasonSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=CancellationMethod, tagname=select"
            '''</summary>
            Public CancellationMethodSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=Description, tagname=textarea"
            '''</summary>
            Public DescriptionTextArea As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=ScheduledMonth, tagname=select"
            '''</summary>
            Public ScheduledMonthSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=ScheduledDay, tagname=select"
            '''</summary>
            Public ScheduledDaySelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=ScheduledYear, tagname=input"
            '''</summary>
            Public ScheduledYearText As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                ReasonSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Reason", "tagname=select"})

                CancellationMethodSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=CancellationMethod", "tagname=select"})

                DescriptionTextArea = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Description", "tagname=textarea"})

                ScheduledMonthSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=ScheduledMonth", "tagname=select"})

                ScheduledDaySelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=ScheduledDay", "tagname=select"})

                ScheduledYearText = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=ScheduledYear", "tagname=input"})
            End Sub
        End Class

    End Class

    Public Class JALRITOChangeEffective1Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'BtnSubmitButton' element found in the page using an expression defined in Expressions.BtnSubmitButton
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property BtnSubmitButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=btnSubmit", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=btnSubmit, tagname=input"
            '''</summary>
            Public BtnSubmitButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                BtnSubmitButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=btnSubmit", "tagname=input"})
            End Sub
        End Class

    End Class

    Public Class JALRITOChangeEffective2Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ReasonSelect' element found in the page using an expression defined in Expressions.ReasonSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ReasonSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=Reason", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'DescriptionTextArea' element found in the page using an expression defined in Expressions.DescriptionTextArea
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property DescriptionTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)(New String() {"name=Description", "tagname=textarea"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'BtnSubmitButton' element found in the page using an expression defined in Expressions.BtnSubmitButton
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property BtnSubmitButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=btnSubmit", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=Reason, tagname=select"
            '''</summary>
            Public ReasonSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=Description, tagname=textarea"
            '''</summary>
            Public DescriptionTextArea As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=btnSubmit, tagname=input"
            '''</summary>
            Public BtnSubmitButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                ReasonSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Reason", "tagname=select"})

                DescriptionTextArea = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Description", "tagname=textarea"})

                BtnSubmitButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=btnSubmit", "tagname=input"})
            End Sub
        End Class

    End Class

    Public Class JALRITOPolicyList1Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'GoButton' element found in the page using an expression defined in Expressions.GoButton
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property GoButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=Go", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=Go, tagname=input"
            '''</summary>
            Public GoButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                GoButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Go", "tagname=input"})
            End Sub
        End Class

    End Class

    Public Class JALRITOChangeEffective3Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ReasonSelect' element found in the page using an expression defined in Expressions.ReasonSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ReasonSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=Reason", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'DescriptionTextArea' element found in the page using an expression defined in Expressions.DescriptionTextArea
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property DescriptionTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)(New String() {"name=Description", "tagname=textarea"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'BtnSubmitButton' element found in the page using an expression defined in Expressions.BtnSubmitButton
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property BtnSubmitButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=btnSubmit", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=Reason, tagname=select"
            '''</summary>
            Public ReasonSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=Description, tagname=textarea"
            '''</summary>
            Public DescriptionTextArea As ArtOfTest.WebAii.Core.HtmlFindExpression

            '''<summary>
            '''   Get value of expression used to find element: "name=btnSubmit, tagname=input"
            '''</summary>
            Public BtnSubmitButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                ReasonSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Reason", "tagname=select"})

                DescriptionTextArea = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Description", "tagname=textarea"})

                BtnSubmitButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=btnSubmit", "tagname=input"})
            End Sub
        End Class

    End Class

    Public Class JALRITOPolicyList2Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'GoButton' element found in the page using an expression defined in Expressions.GoButton
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property GoButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=Go", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public Class ExpressionDefinitions
            '''<summary>
            '''   Get value of expression used to find element: "name=Go, tagname=input"
            '''</summary>
            Public GoButton As ArtOfTest.WebAii.Core.HtmlFindExpression

            Public Sub New()

                GoButton = New ArtOfTest.WebAii.Core.HtmlFindExpression(New String() {"name=Go", "tagname=input"})
            End Sub
        End Class

    End Class

    Partial Public Class JALRITOChangeEffective4Page
        Inherits ArtOfTest.WebAii.TestTemplates.HtmlPage

        Public Sub New(ByVal url As String, ByVal find As Find)
            MyBase.New(url, find)
        End Sub

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property Expressions() As ExpressionDefinitions
            Get
                Return New ExpressionDefinitions()
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ReasonSelect' element found in the page using an expression defined in Expressions.ReasonSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ReasonSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=Reason", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'CancellationMethodSelect' element found in the page using an expression defined in Expressions.CancellationMethodSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property CancellationMethodSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=CancellationMethod", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'DescriptionTextArea' element found in the page using an expression defined in Expressions.DescriptionTextArea
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property DescriptionTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)(New String() {"name=Description", "tagname=textarea"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledMonthSelect' element found in the page using an expression defined in Expressions.ScheduledMonthSelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledMonthSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=ScheduledMonth", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledDaySelect' element found in the page using an expression defined in Expressions.ScheduledDaySelect
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledDaySelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)(New String() {"name=ScheduledDay", "tagname=select"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'ScheduledYearText' element found in the page using an expression defined in Expressions.ScheduledYearText
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property ScheduledYearText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)(New String() {"tagname=input", "name=ScheduledYear"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''   Gets the 'BtnSubmitButton' element found in the page using an expression defined in Expressions.BtnSubmitButton
        '''</summary>
        '''_____________________________________________________________________________
        Public ReadOnly Property BtnSubmitButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton
            Get
                Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)(New String() {"name=btnSubmit", "tagname=input"})
            End Get
        End Property

        '''_____________________________________________________________________________
        '''<summary>
        '''    Provides access to the HTML elements found in the page. By using 
        '''    `Expressions` you enable `intellisense` while writing automated tests.
        '''</summary>
        '''_____________________________________________________________________________
        Partial Public Class ExpressionDefinitions

        End Class

    End Class

End Class
