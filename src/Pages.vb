' Serves as the tests' entry point to the screens: Pages keeps the Manager from its constructor,
' and each of its properties builds a new page object from a fixed URL and the Find of whichever
' browser is active when the property is read. A page object remembers the browser behind that
' Find. Its FrameVisibleFrame property waits for the visibleFrame frame and wraps that frame's
' Find. The frame wrapper's properties then locate controls through Get, using clause strings that
' are mirrored in its ExpressionDefinitions class. Calls run Pages, page, frame, control, and page
' and frame objects are created anew on every read.
Imports ArtOfTest.Common
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Win32
Imports ArtOfTest.WebAii.Win32.Dialogs
Imports ArtOfTest.WebAii.Controls
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.ObjectModel
Imports ArtOfTest.WebAii.TestTemplates


Partial Public Class Pages


    ''' <summary>
    ''' Set once by the constructor and used only to reach ActiveBrowser; if Nothing was passed in,
    ''' the first page property read throws NullReferenceException.
    ''' </summary>
    Private _manager As Manager


    ''' <summary>
    ''' Takes the test Manager so that page properties can ask it for the active browser at the time
    ''' they are read, not at construction.
    ''' </summary>
    Public Sub New(ByVal manager As Manager)

        Me._manager = manager

    End Sub

    ''' <summary>
    ''' Every page property has this shape: a new page object on each read, built from a fixed URL
    ''' and the active browser's Find. A caller that keeps the returned object goes on using the
    ''' browser that was active when it was created, even if another browser becomes active later.
    ''' </summary>
    Public ReadOnly Property ArkansasNamedInsured0() As ArkansasNamedInsured0Page

        Get

            ' The URL literal is handed to HtmlPage as it stands; this path capitalises its
            ' application segment, as do ArkansasNamedInsured and MiscellaneousProfessional, while
            ' the other URLs use lower case.
            Return New ArkansasNamedInsured0Page("http://qa-server.example/AscendantOne/AORuntime/AORuntime.aspx?SessionId=8C009EB9-9758-4819-8DD8-530491C41FFC&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous() As PLBrokerageMiscellaneousPage

        Get

            ' The session identifier in this URL is repeated in the FrameInfo query in
            ' PLBrokerageMiscellaneousPage.FrameVisibleFrame; the two literals are independent, so
            ' a new session means editing both.
            Return New PLBrokerageMiscellaneousPage("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=3C471628-432D-4F32-9228-4FA4AE5C9520&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous0() As PLBrokerageMiscellaneous0Page

        Get

            ' Pairs with the FrameInfo query in PLBrokerageMiscellaneous0Page.FrameVisibleFrame,
            ' which repeats this URL's session identifier.
            Return New PLBrokerageMiscellaneous0Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=36F33681-C83D-472E-B567-BA151D288FD9&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous2() As PLBrokerageMiscellaneous2Page

        Get

            ' The numbered PLBrokerage pages differ from the base page only in returned type and
            ' URL; each URL carries its own session identifier together with Root=Policy.
            Return New PLBrokerageMiscellaneous2Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=D74D6435-9C2E-4CEB-9209-89E5DF58566E&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous1() As PLBrokerageMiscellaneous1Page

        Get

            Return New PLBrokerageMiscellaneous1Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=344F336D-ECD9-4E85-ADE1-2073B36AC7C4&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous3() As PLBrokerageMiscellaneous3Page

        Get

            Return New PLBrokerageMiscellaneous3Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=044B4FB6-C247-43AC-860E-5E110A4E0A07&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous4() As PLBrokerageMiscellaneous4Page

        Get

            Return New PLBrokerageMiscellaneous4Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=82C4DF3C-F8E6-4E16-957F-CF25EA773C67&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous5() As PLBrokerageMiscellaneous5Page

        Get

            Return New PLBrokerageMiscellaneous5Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=9769B8C7-3C84-4B44-93AD-8DA3ED8DABC4&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property PLBrokerageMiscellaneous6() As PLBrokerageMiscellaneous6Page

        Get

            Return New PLBrokerageMiscellaneous6Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=A1554D0F-8027-4987-A148-81EDA33352D2&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOPolicyList0() As JALRITOPolicyList0Page

        Get

            ' The policy list pages use a different endpoint, whose URL carries its identifier in
            ' an sx parameter instead of SessionId.
            Return New JALRITOPolicyList0Page("http://qa-server.example/ascendantOne/AODiaryNet/AODiary.aspx?ax=GenericPage&fx=PolicyTab&sx=18B7E359-A555-47C7-86E3-BD65E55D39AB", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOPolicyList() As JALRITOPolicyListPage

        Get

            ' The sx value here reappears in the fx parameter of JALRITOChangeEffective and in the
            ' JALRITODiaryHomePage URL, so those pages refer to the same identifier.
            Return New JALRITOPolicyListPage("http://qa-server.example/ascendantOne/AODiaryNet/AODiary.aspx?ax=GenericPage&fx=PolicyTab&sx=CD1B4AE5-3F0D-400B-BA34-2756F83F9353", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOChangeEffective() As JALRITOChangeEffectivePage

        Get

            ' The fx value joins a prefix and an identifier with a semicolon, and SourceId is kept
            ' in percent-encoded form; the literal is passed on unchanged, so edits must keep that
            ' encoding.
            Return New JALRITOChangeEffectivePage("http://qa-server.example/ascendantOne/AOPresentNet/AOPresent.aspx?ax=GenericPage&fx=EPolicy;CD1B4AE5-3F0D-400B-BA34-2756F83F9353&ParentType=&ParentId=&SourceId=%7B14D14EF3-51E2-4FC8-B989-FB375340233B%7D&ListIndex=0", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property VeltabexIntermediaries() As VeltabexIntermediariesPage

        Get

            ' Both intermediaries pages point at a frameset endpoint rather than a single page,
            ' and each URL carries its own sx value and a TheTime parameter.
            Return New VeltabexIntermediariesPage("http://qa-server.example/ascendantOne/AOPresentNet/AOGenericFrameset.aspx?ax=GenericFrameset&fx=Runtime&sx=4DC6B3FE-D33A-46E3-9684-B26B69C0B3B1&TheTime=20120607083007", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property VeltabexIntermediaries0() As VeltabexIntermediaries0Page

        Get

            Return New VeltabexIntermediaries0Page("http://qa-server.example/ascendantOne/AOPresentNet/AOGenericFrameset.aspx?ax=GenericFrameset&fx=Runtime&sx=A5625CAA-DC05-4A09-BA25-3864AED41A47&TheTime=20120607083201", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOChangeEffective0() As JALRITOChangeEffective0Page

        Get

            ' Shares its fx identifier with the sx value of JALRITOPolicyList0, and its SourceId
            ' with JALRITOChangeEffective.
            Return New JALRITOChangeEffective0Page("http://qa-server.example/ascendantOne/AOPresentNet/AOPresent.aspx?ax=GenericPage&fx=APolicy;18B7E359-A555-47C7-86E3-BD65E55D39AB&ParentType=&ParentId=&SourceId=%7B14D14EF3-51E2-4FC8-B989-FB375340233B%7D&ListIndex=0", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOChangeEffective1() As JALRITOChangeEffective1Page

        Get

            ' JALRITOChangeEffective1 through 4 share one SourceId, which differs from the one
            ' used by JALRITOChangeEffective and JALRITOChangeEffective0.
            Return New JALRITOChangeEffective1Page("http://qa-server.example/ascendantOne/AOPresentNet/AOPresent.aspx?ax=GenericPage&fx=APolicy;01C5CC2A-5076-4684-A63B-70032A9365E3&ParentType=&ParentId=&SourceId=%7BA6E6B799-9381-43A8-8D20-1E240782368C%7D&ListIndex=0", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOChangeEffective2() As JALRITOChangeEffective2Page

        Get

            Return New JALRITOChangeEffective2Page("http://qa-server.example/ascendantOne/AOPresentNet/AOPresent.aspx?ax=GenericPage&fx=ZPolicy;C9481023-7785-41A1-87D5-4FCC930F546F&ParentType=&ParentId=&SourceId=%7BA6E6B799-9381-43A8-8D20-1E240782368C%7D&ListIndex=0", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOPolicyList1() As JALRITOPolicyList1Page

        Get

            ' Its sx value matches the identifier inside the fx parameter of
            ' JALRITOChangeEffective3; JALRITOPolicyList2 pairs with JALRITOChangeEffective4 in
            ' the same way.
            Return New JALRITOPolicyList1Page("http://qa-server.example/ascendantOne/AODiaryNet/AODiary.aspx?ax=GenericPage&fx=PolicyTab&sx=535AA895-C23B-4C1D-99DB-D3F56763C113", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOChangeEffective3() As JALRITOChangeEffective3Page

        Get

            Return New JALRITOChangeEffective3Page("http://qa-server.example/ascendantOne/AOPresentNet/AOPresent.aspx?ax=GenericPage&fx=YPolicy;535AA895-C23B-4C1D-99DB-D3F56763C113&ParentType=&ParentId=&SourceId=%7BA6E6B799-9381-43A8-8D20-1E240782368C%7D&ListIndex=0", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOPolicyList2() As JALRITOPolicyList2Page

        Get

            Return New JALRITOPolicyList2Page("http://qa-server.example/ascendantOne/AODiaryNet/AODiary.aspx?ax=GenericPage&fx=PolicyTab&sx=CF5B8103-017E-44F6-8CAF-839F0B9A2CA9", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOChangeEffective4() As JALRITOChangeEffective4Page

        Get

            Return New JALRITOChangeEffective4Page("http://qa-server.example/ascendantOne/AOPresentNet/AOPresent.aspx?ax=GenericPage&fx=APolicy;CF5B8103-017E-44F6-8CAF-839F0B9A2CA9&ParentType=&ParentId=&SourceId=%7BA6E6B799-9381-43A8-8D20-1E240782368C%7D&ListIndex=0", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITOAccessSuitePolicy() As JALRITOAccessSuitePolicyPage

        Get

            ' Unlike the other properties, this URL is the application root with no query, so the
            ' page object is not tied to any session or record identifier.
            Return New JALRITOAccessSuitePolicyPage("http://qa-server.example/ascendantOne/", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property JALRITODiaryHomePage() As JALRITODiaryHomePagePage

        Get

            ' The diary home URL reuses the sx value of JALRITOPolicyList and adds fx, Popup and
            ' CheckHomePage parameters.
            Return New JALRITODiaryHomePagePage("http://qa-server.example/ascendantOne/AODiaryNet/AODiary.aspx?ax=GenericPage&sx=CD1B4AE5-3F0D-400B-BA34-2756F83F9353&fx=UserHome&Popup=false&CheckHomePage=True", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property HawaiiTestMiscellaneous7() As HawaiiTestMiscellaneous7Page

        Get

            Return New HawaiiTestMiscellaneous7Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=AC6368A3-118C-4227-A215-ED09A2CFB839&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property StatesideUnderwriting3() As StatesideUnderwriting3Page

        Get

            ' The quote pages use Root=Quote in the same runtime URL where the PLBrokerage pages
            ' use Root=Policy. These are this one, HawaiiTestMiscellaneous0, 1, 5 and 6, the
            ' CreateQuote pages and the other StatesideUnderwriting pages.
            Return New StatesideUnderwriting3Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=3195D18A-CC5B-4900-9093-C575F8E060B9&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property ArkansasNamedInsured() As ArkansasNamedInsuredPage

        Get

            Return New ArkansasNamedInsuredPage("http://qa-server.example/AscendantOne/AORuntime/AORuntime.aspx?SessionId=559F5218-E0BF-4C2F-B3BA-BF96FE1E4990&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property EventQueueTaskList() As EventQueueTaskListPage

        Get

            ' Event pages use an endpoint chosen by the ax parameter; this URL adds an sx value,
            ' while the two message-list URLs carry fx=form1 instead.
            Return New EventQueueTaskListPage("http://qa-server.example/ascendantOne/AOEventNet/AOEvent.aspx?ax=EventQueueTaskList&sx=B74A59EE-4EA0-4294-8A36-31BA626B95EC", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property EventMessageList() As EventMessageListPage

        Get

            Return New EventMessageListPage("http://qa-server.example/ascendantOne/AOEventNet/AOEvent.aspx?ax=EventQueueTaskList&fx=form1", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property EventMessageList0() As EventMessageList0Page

        Get

            Return New EventMessageList0Page("http://qa-server.example/ascendantOne/AOEventNet/AOEvent.aspx?ax=EventMessageList&fx=form1", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property HawaiiTestMiscellaneous6() As HawaiiTestMiscellaneous6Page

        Get

            Return New HawaiiTestMiscellaneous6Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=614A6CA9-9B80-4077-8B39-67FB0AEC971E&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property HawaiiTestMiscellaneous9() As HawaiiTestMiscellaneous9Page

        Get

            ' Among the HawaiiTestMiscellaneous pages, only this one and 7 use Root=Policy.
            Return New HawaiiTestMiscellaneous9Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=05525CA9-ABE1-4D71-9FF7-31FFD10267C4&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property CreateQuote0() As CreateQuote0Page

        Get

            Return New CreateQuote0Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=E15B036E-AA98-4AE4-B6F9-23A40A72A43A&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property HawaiiTestMiscellaneous5() As HawaiiTestMiscellaneous5Page

        Get

            Return New HawaiiTestMiscellaneous5Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=671697B8-8A44-4D85-A47B-9E5599B4E33A&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property MiscellaneousProfessional0() As MiscellaneousProfessional0Page

        Get

            Return New MiscellaneousProfessional0Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=8F983CE1-811A-492D-A3D3-F0E138FD3BDF&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property MiscellaneousProfessional() As MiscellaneousProfessionalPage

        Get

            Return New MiscellaneousProfessionalPage("http://qa-server.example/AscendantOne/AORuntime/AORuntime.aspx?SessionId=24822CE6-6821-4271-8EA2-8663BBF03FE7&Root=Policy&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property StatesideUnderwriting13000() As StatesideUnderwriting13000Page

        Get

            Return New StatesideUnderwriting13000Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=89C906E1-C5AA-4275-B95E-1765DE7C1172&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property HawaiiTestMiscellaneous1() As HawaiiTestMiscellaneous1Page

        Get

            Return New HawaiiTestMiscellaneous1Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=A32C6A54-72F2-4110-ACC9-0F831C9B8803&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property StatesideUnderwriting() As StatesideUnderwritingPage

        Get

            Return New StatesideUnderwritingPage("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=BF853257-B867-48E9-8E3D-B10406843732&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property StatesideUnderwriting0() As StatesideUnderwriting0Page

        Get

            Return New StatesideUnderwriting0Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=4EE641E3-451A-4FF2-9FAB-2C94D9CDC223&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property HawaiiTestMiscellaneous0() As HawaiiTestMiscellaneous0Page

        Get

            Return New HawaiiTestMiscellaneous0Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=5EE82285-A2CB-4BC5-8AE3-BFF8F63E5828&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property StatesideUnderwriting5() As StatesideUnderwriting5Page

        Get

            Return New StatesideUnderwriting5Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=A7C26FF9-1B66-4BF4-B6FB-7EF4554A0573&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property CreateQuote() As CreateQuotePage

        Get

            Return New CreateQuotePage("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=14F39F32-AA03-4EE0-A41C-B3B65A771358&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    Public ReadOnly Property CreateQuote1() As CreateQuote1Page

        Get

            Return New CreateQuote1Page("http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx?SessionId=0CA76960-968C-4080-B849-4C66058CB62B&Root=Quote&Action=Frame", _manager.ActiveBrowser.Find)

        End Get

    End Property

    ''' <summary>
    ''' Page object for one screen: it stores the owning browser so that FrameVisibleFrame can wait
    ''' for and enter the visibleFrame frame, and it nests the frame wrapper that exposes that
    ''' frame's controls.
    ''' </summary>
    Public Class ArkansasNamedInsured0Page

        Inherits HtmlPage

        ''' <summary>
        ''' Taken from the Find passed to the constructor; frame waits and frame lookups go through
        ''' this browser.
        ''' </summary>
        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)

            MyBase.New(url, find)

            Me._ownerBrowser = find.AssociatedBrowser

        End Sub

        ''' <summary>
        ''' Every read waits for the frame again and wraps a fresh Find, so a caller using several
        ''' controls should keep the returned wrapper.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame

            Get

                ' Empty id, frame name visibleFrame, source URL and query, and frame index 0; the
                ' query repeats the session identifier in the ArkansasNamedInsured0 URL, so both
                ' literals must change together.
                Dim frameToFind As FrameInfo = New FrameInfo("", "visibleFrame", "http://qa-server.example/AscendantOne/AORuntime/AORuntime.aspx", "SessionId=8C009EB9-9758-4819-8DD8-530491C41FFC&Action=Start", 0, False, False)

                ' Blocks until a matching frame is present, so the Frames indexer on the next line
                ' has a frame to return.
                _ownerBrowser.WaitForFrame(frameToFind)

                ' Passing the frame's own Find limits every search in the wrapper to the frame's
                ' document rather than the top-level page.
                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameToFind).Find)

            End Get

        End Property

        ''' <summary>
        ''' Container for controls inside the frame; it holds only the Find it was built with, and
        ''' each property searches through that Find when it is read.
        ''' </summary>
        Public Class FrameVisibleFrameFrame

            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)

                MyBase.new(find)

            End Sub

            ''' <summary>
            ''' Returns a new ExpressionDefinitions on each read, so the expressions can be handed
            ''' to waits or Find calls, and changes made to one instance do not carry over to the
            ''' next read.
            ''' </summary>
            Public ReadOnly Property Expressions() As ExpressionDefinitions

                Get

                    Return New ExpressionDefinitions

                End Get

            End Property

            ''' <summary>
            ''' Matched by id and tag; an id is meant to be unique in the document, so no positional
            ''' index is needed.
            ''' </summary>
            Public ReadOnly Property AORuntimeSelectFormNumberSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("id=AORuntimeSelectFormNumber", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property AORuntimeFormAddButtonButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)("name=AORuntimeFormAddButton", "tagname=input")

                End Get

            End Property

            ''' <summary>
            ''' Chained lookup: first the element named form1, then the input at tag index 19 inside
            ''' it. Inserting an input ahead of it in the form moves this locator onto another
            ''' control.
            ''' </summary>
            Public ReadOnly Property BackButton() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)("name=form1", "|", "tagIndex=input:19")

                End Get

            End Property

            ''' <summary>
            ''' Same chained form with index 29; only the index separates this locator from
            ''' BackButton.
            ''' </summary>
            Public ReadOnly Property BackButton0() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)("name=form1", "|", "tagIndex=input:29")

                End Get

            End Property

            ''' <summary>
            ''' Unlike the PLBrokerage frame's definitions, this class assigns its fields in a
            ''' constructor. The strings must stay identical to those in the properties above for
            ''' the two to address the same controls.
            ''' </summary>
            Public Class ExpressionDefinitions

                Public AORuntimeSelectFormNumberSelect As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public AORuntimeFormAddButtonButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public BackButton As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public BackButton0 As ArtOfTest.WebAii.Core.HtmlFindExpression

                Public Sub New()

                    Me.AORuntimeSelectFormNumberSelect = New ArtOfTest.WebAii.Core.HtmlFindExpression("id=AORuntimeSelectFormNumber", "tagname=select")

                    Me.AORuntimeFormAddButtonButton = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=AORuntimeFormAddButton", "tagname=input")

                    Me.BackButton = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=form1", "|", "tagIndex=input:19")

                    Me.BackButton0 = New ArtOfTest.WebAii.Core.HtmlFindExpression("name=form1", "|", "tagIndex=input:29")

                End Sub

            End Class

        End Class

    End Class

    Partial Public Class PLBrokerageMiscellaneousPage

        Inherits HtmlPage

        ''' <summary>
        ''' Browser behind the page's Find, which FrameVisibleFrame uses to wait for the frame and
        ''' to enter it.
        ''' </summary>
        Private _ownerBrowser As ArtOfTest.WebAii.Core.Browser

        Public Sub New(ByVal url As String, ByVal find As ArtOfTest.WebAii.Core.Find)

            MyBase.New(url, find)

            Me._ownerBrowser = find.AssociatedBrowser

        End Sub

        ''' <summary>
        ''' Same wait-then-wrap sequence as ArkansasNamedInsured0Page, but it returns the partial
        ''' frame class whose remaining controls are declared in Pages.PLBrokerageMiscellaneous.vb.
        ''' </summary>
        Public ReadOnly Property FrameVisibleFrame() As FrameVisibleFrameFrame

            Get

                ' The session identifier in the query matches the URL used by
                ' Pages.PLBrokerageMiscellaneous; the frame name, index and source path otherwise
                ' follow the other frame descriptors.
                Dim frameToFind As FrameInfo = New FrameInfo("", "visibleFrame", "http://qa-server.example/ascendantOne/AORuntime/AORuntime.aspx", "SessionId=3C471628-432D-4F32-9228-4FA4AE5C9520&Action=Start", 0, False, False)

                _ownerBrowser.WaitForFrame(frameToFind)

                Return New FrameVisibleFrameFrame(_ownerBrowser.Frames(frameToFind).Find)

            End Get

        End Property

        Partial Public Class FrameVisibleFrameFrame

            Inherits HtmlElementContainer

            Public Sub New(ByVal find As ArtOfTest.WebAii.Core.Find)

                MyBase.new(find)

            End Sub

            ''' <summary>
            ''' This declaration of the class has no ExpressionDefinitions; the one returned is
            ''' declared in Pages.PLBrokerageMiscellaneous.vb with field initialisers, and a fresh
            ''' instance comes back on each read.
            ''' </summary>
            Public ReadOnly Property Expressions() As ExpressionDefinitions

                Get

                    Return New ExpressionDefinitions

                End Get

            End Property

            ''' <summary>
            ''' The properties here cover the controls from the endorsement number through
            ''' BackButton2, and the other declaration of this partial class exposes the rest.
            ''' Member names must stay unique across both declarations.
            ''' </summary>
            Public ReadOnly Property XPathEndorsementNumberText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)("name=XPath_EndorsementNumber", "tagname=input")

                End Get

            End Property

            Public ReadOnly Property BackButton0() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    ' Input index 31 within form1; this position depends on how many inputs come
                    ' before it, so changes to the form's earlier fields can move it onto another
                    ' control.
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)("name=form1", "|", "tagIndex=input:31")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathCancelIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_CancelIndicator", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathReturnUnearnedPremiumIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_ReturnUnearnedPremiumIndicator", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathReturnEarnedPremiumIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_ReturnEarnedPremiumIndicator", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property XPathReturnedPremiumAmountText() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputText)("name=XPath_ReturnedPremiumAmount", "tagname=input")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathSendPremiumBillIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_SendPremiumBillIndicator", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathPremiumRefundIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_PremiumRefundIndicator", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathOtherIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_OtherIndicator", "tagname=select")

                End Get

            End Property

            ''' <summary>
            ''' This field is a textarea, so the property uses HtmlTextArea; HtmlInputText would not
            ''' fit the element that the tag clause matches.
            ''' </summary>
            Public ReadOnly Property XPathOtherDescriptionTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)("name=XPath_OtherDescription", "tagname=textarea")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathReasonIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_ReasonIndicator", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property XPathReasonTextArea() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlTextArea)("name=XPath_Reason", "tagname=textarea")

                End Get

            End Property

            ''' <summary>
            ''' Positional lookup at input index 49 within form1, which shifts in the same way as
            ''' the other Back buttons.
            ''' </summary>
            Public ReadOnly Property BackButton1() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)("name=form1", "|", "tagIndex=input:49")

                End Get

            End Property

            Public ReadOnly Property AORuntimeSelectXPathNonrenewalIndicatorSelect() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect

                Get

                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlSelect)("name=AORuntimeSelect_XPath_NonrenewalIndicator", "tagname=select")

                End Get

            End Property

            Public ReadOnly Property BackButton2() As ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton

                Get

                    ' Input index 36 within form1; together with BackButton0 and BackButton1,
                    ' these are the only positional locators in this declaration of the class.
                    Return Me.Get(Of ArtOfTest.WebAii.Controls.HtmlControls.HtmlInputButton)("name=form1", "|", "tagIndex=input:36")

                End Get

            End Property

        End Class

    End Class

End Class
