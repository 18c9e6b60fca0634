' Routes a data-driven run to one of two other test scripts based on the OutofSequence column of
' the current data row. The value is logged first. An exact match on "Yes" then runs the
' out-of-sequence script, and "No" runs the plain policy-change script.
Imports System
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

Public Class User_Access
    Inherits BaseWebAiiTest

#Region "Pages"
    Private _pages As Pages

    Public ReadOnly Property Pages() As Pages
        Get
            ' The Pages instance is created lazily from Manager.Current on first access and cached
            ' for the rest of the test.
            If (_pages Is Nothing) Then
                _pages = New Pages(Manager.Current)
            End If
            Return _pages
        End Get
    End Property
#End Region

#Region "Coded Steps"
    <CodedStep("Policy_Changes")> _
    Public Sub User_Access_CodedStep()

        Log.WriteLine("Out of Sequence: " + Data("OutofSequence"))

        ' ToString on the cell makes the comparison textual, so a data source that supplies
        ' booleans or other types must still produce the exact strings "Yes" or "No".
        If Data("OutofSequence").ToString = "Yes" Then
            Log.WriteLine("This is an Out of Sequence Transaction")
            ExecuteTest("User Access\PolicyOutofSequenceChanges.tstest")
        ElseIf Data("OutofSequence").ToString = "No" Then
            Log.WriteLine("This is a Policy Change")
            ExecuteTest("User Access\PolicyChanges.tstest")
        End If


    End Sub
#End Region



End Class
