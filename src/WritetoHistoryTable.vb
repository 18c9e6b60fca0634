' Records one history row per policy by reading fields from the current data row, logging them,
' and inserting them into HistoryTable with a parameterized SQL command. The premium is turned
' into a currency string before storage, and the creation time comes from the local clock when the
' step runs. The connection is opened before the command is built and closed in a Finally block,
' so it is released even when the insert throws.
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

Public Class WritetoHistoryTable
    Inherits BaseWebAiiTest

#Region "Pages"
    Private _pages As Pages

    Public ReadOnly Property Pages() As Pages
        Get
            ' The page map is created only on first access and then reused.
            If (_pages Is Nothing) Then
                _pages = New Pages(Manager.Current)
            End If
            Return _pages
        End Get
    End Property
#End Region

#Region "Coded Steps"
    <CodedStep("Write to HistoryTable")> _
    Public Sub WritetoHistoryTable_CodedStep()

        'Naming parameters used to insert data on the History Table to be used later on for reporting purposes

        Dim CurrentPolicyNumber = Data("CurrentPolicyNumber").ToString
        Dim PolicyIdentifier = Data("PolicyIdentifier").ToString
        Dim EffectiveDate = Data("EffectiveDate").ToString
        Dim Company = Data("Company").ToString
        Dim Underwriter = Data("Underwriter").ToString
        ' CDbl throws if the Premium cell is empty or not numeric; otherwise "c2" formats it with
        ' the current culture's currency symbol and two decimals, so 1234.5 becomes "$1,234.50"
        ' under en-US, and that text rather than a number is what gets stored.
        Dim Premium = CDbl(Data("Premium")).ToString("c2")
        Dim RunTime = DateTime.Now

        Log.WriteLine("Pol Number is: " + CurrentPolicyNumber)
        Log.WriteLine("Policy Identifier is: " + PolicyIdentifier)
        Log.WriteLine("Policy Effective Date is: " + EffectiveDate)
        Log.WriteLine("Policy Company is: " + Company)
        Log.WriteLine("Policy Underwriter is: " + Underwriter)
        Log.WriteLine("Premium: " + Premium)

        'insert query
        Dim insertQueryPLCY = "INSERT INTO HistoryTable (CurrentPolicyNumber, PolicyIdentifier, Created, EffectiveDate, Company, Underwriter, Premium) VALUES (@CurrentPolicyNumber, @PolicyIdentifier, @Created, @EffectiveDate, @Company, @Underwriter, @Premium)"

        ' Integrated Security authenticates as the Windows account running the test, so that
        ' account needs insert rights on the target catalog.
        Dim SQL_ConnPLCY As New SqlConnection("Data Source=dbserver.example; Initial Catalog=MPL_TestData; Integrated Security=true;")

        Dim SQL_CmdPLCY As SqlCommand

        'Attempt to connect to MsSQL Server
        SQL_ConnPLCY.Open()
        ' Open is called before the Try, so if it throws there is nothing to close and the
        ' exception goes straight to the test runner.
        Try
            SQL_CmdPLCY = SQL_ConnPLCY.CreateCommand
            SQL_CmdPLCY.CommandText = insertQueryPLCY
            ' Each parameter name must match a placeholder in the query text; AddWithValue infers
            ' the SQL type from the value, which here is always a string.
            SQL_CmdPLCY.Parameters.AddWithValue("@CurrentPolicyNumber", CurrentPolicyNumber)
            SQL_CmdPLCY.Parameters.AddWithValue("@PolicyIdentifier", PolicyIdentifier)
            ' The timestamp is sent as text formatted by the current culture, so its layout
            ' depends on the machine's regional settings.
            SQL_CmdPLCY.Parameters.AddWithValue("@Created", RunTime.ToString)
            SQL_CmdPLCY.Parameters.AddWithValue("@EffectiveDate", EffectiveDate)
            SQL_CmdPLCY.Parameters.AddWithValue("@Company", Company)
            SQL_CmdPLCY.Parameters.AddWithValue("@Underwriter", Underwriter)
            SQL_CmdPLCY.Parameters.AddWithValue("@Premium", Premium)
            SQL_CmdPLCY.ExecuteNonQuery() 'Execute Insert Query with the parameters defined above
        Finally
            'Close SQL Connection
            SQL_ConnPLCY.Close()
        End Try

    End Sub

#End Region


End Class
