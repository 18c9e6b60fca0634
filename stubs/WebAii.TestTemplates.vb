' Stand-in for the ArtOfTest.WebAii test framework: drives Debian's Chromium through Selenium WebDriver.
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.Core

Namespace ArtOfTest.WebAii.TestTemplates

    ''' <summary>
    ''' Finds its controls through the Find it was given: a page's or a frame's.
    ''' </summary>
    Public Class HtmlElementContainer

        Public ReadOnly Property Find As Find

        Public Sub New(find As Find)
            Me.Find = find
        End Sub

        Public Function [Get](Of T As {HtmlControl, New})(ParamArray clauses As String()) As T
            Return Find.ByExpression(Of T)(New HtmlFindExpression(clauses))
        End Function

    End Class

    Public Class HtmlPage
        Inherits HtmlElementContainer

        Public Sub New(url As String, find As Find)
            MyBase.New(find)
        End Sub

    End Class

End Namespace
