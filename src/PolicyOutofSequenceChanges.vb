' Provides a coded step that resets the browser between tests: it closes the active browser three
' times and then starts a fresh one through the test manager. The Pages property builds a page map
' bound to the current manager the first time it is read.
Imports System.Data.SqlClient
Imports ArtOfTest.Common
Imports ArtOfTest.Common.Reporting
Imports ArtOfTest.Data
Imports ArtOfTest.WebAii
Imports ArtOfTest.WebAii.Configuration
Imports ArtOfTest.WebAii.Core
Imports ArtOfTest.WebAii.Controls
Imports ArtOfTest.WebAii.Controls.HtmlControls
Imports ArtOfTest.WebAii.Design
Imports ArtOfTest.WebAii.Design.Execution
Imports ArtOfTest.WebAii.Controls.HtmlControls.Extended
Imports ArtOfTest.WebAii.Win32.Dialogs
Imports ArtOfTest.WebAii.Win32

Public Class PolicyOutofSequenceChanges
    Inherits BaseWebAiiTest

#Region "Pages"
    Private _pages As Pages

    Public ReadOnly Property Pages() As Pages
        Get
            ' The page map is created once and cached in _pages, so later reads reuse the same
            ' instance.
            If (_pages Is Nothing) Then
                _pages = New Pages(Manager.Current)
            End If
            Return _pages
        End Get
    End Property
#End Region

#Region "Coded Steps"
    <CodedStep("Close Browser")> _
    Public Sub User_Access_CodedStep1()

        ' Each Close acts on whichever browser is active at that moment, and LaunchNewBrowser
        ' afterwards gives later steps a new browser to drive.
        ActiveBrowser.Close()
        ActiveBrowser.Close()
        ActiveBrowser.Close()
        Manager.LaunchNewBrowser()

    End Sub
#End Region


End Class
