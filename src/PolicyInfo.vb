' Test class that exposes page definitions through Pages, creating them on first read from the
' current Manager and reusing that instance afterwards.
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.Design
Imports ArtOfTest.WebAii.Design.Execution
Imports ArtOfTest.Common.Extensions

Public Class PolicyInfo
    Inherits BaseWebAiiTest


    Private _pages As Pages
    Public ReadOnly Property Pages() As Pages
        Get
            If (_pages Is Nothing) Then
                _pages = New Pages(ArtOfTest.WebAii.Core.Manager.Current)
            End If
            Return _pages
        End Get
    End Property

End Class
