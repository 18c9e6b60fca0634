' Test class whose coded step closes the active browser three times and then launches a new one,
' with page definitions created lazily through Pages.
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.Design
Imports ArtOfTest.WebAii.Design.Execution
Imports ArtOfTest.Common.Extensions

Imports System.Windows.Forms

Public Class PolicyChanges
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


    <CodedStep("Close Browser")> _
    Public Sub User_Access_CodedStep1()

        ' After the three Close calls, LaunchNewBrowser runs, so later steps have a newly launched
        ' browser to drive.
        ActiveBrowser.Close()
        ActiveBrowser.Close()
        ActiveBrowser.Close()
        Manager.LaunchNewBrowser()

    End Sub

End Class
