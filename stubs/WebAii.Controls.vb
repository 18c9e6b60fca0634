' Stand-in for the ArtOfTest.WebAii test framework: drives Debian's Chromium through Selenium WebDriver.
Imports OpenQA.Selenium

Namespace ArtOfTest.WebAii.Controls.HtmlControls

    ''' <summary>
    ''' An element that a find expression found, as Selenium sees it.
    ''' </summary>
    Public Class HtmlControl

        Private _baseElement As IWebElement

        Public Property BaseElement As IWebElement
            Get
                Return _baseElement
            End Get
            Friend Set(value As IWebElement)
                _baseElement = value
            End Set
        End Property

    End Class

    Public Class HtmlInputText
        Inherits HtmlControl
    End Class

    Public Class HtmlInputButton
        Inherits HtmlControl
    End Class

    Public Class HtmlInputSubmit
        Inherits HtmlControl
    End Class

    Public Class HtmlInputRadioButton
        Inherits HtmlControl
    End Class

    Public Class HtmlInputCheckBox
        Inherits HtmlControl
    End Class

    Public Class HtmlSelect
        Inherits HtmlControl
    End Class

    Public Class HtmlTextArea
        Inherits HtmlControl
    End Class

    Public Class HtmlTableCell
        Inherits HtmlControl
    End Class

    Public Class HtmlImage
        Inherits HtmlControl
    End Class

End Namespace
