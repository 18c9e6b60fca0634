Imports Microsoft.Data.Sqlite
Imports Xunit

''' <summary>
''' WritetoHistoryTable's step on an MPL_TestData database made from src/HistoryTable.sql.
''' </summary>
Public Class HistoryTableTests
    Implements IDisposable

    ''' <summary>
    ''' The SqlConnection stub opens "MPL_TestData.db" relative to the current directory, so each
    ''' test's working directory decides which file it writes; the starting directory is kept so
    ''' Dispose can restore it.
    ''' </summary>
    Private ReadOnly _home As String = Environment.CurrentDirectory
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own empty temporary folder
    ''' and therefore its own database.
    ''' </summary>
    Private ReadOnly _work As String = IO.Directory.CreateTempSubdirectory().FullName

    Public Sub New()
        Environment.CurrentDirectory = _work
        Using db As New SqliteConnection("Data Source=MPL_TestData.db")
            db.Open()
            Dim create = db.CreateCommand()
            ' The script is read from the test output folder, because the working directory has
            ' just become the empty temporary folder.
            create.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "HistoryTable.sql"))
            create.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _home
        ' Pooled SQLite connections can keep the database file open after Close, so they are
        ' released before the folder is deleted.
        SqliteConnection.ClearAllPools()
        IO.Directory.Delete(_work, True)
    End Sub

    ''' <summary>
    ''' Builds one bound data row and returns what the step logged; for example, policyNumber "PL-1"
    ''' gives PolicyIdentifier "QMPL-PL-1".
    ''' </summary>
    Private Shared Function WriteRow(policyNumber As String, premium As String) As String
        Dim test As New WritetoHistoryTable With {.Data = New Dictionary(Of String, String) From {
            {"CurrentPolicyNumber", policyNumber}, {"PolicyIdentifier", "QMPL-" & policyNumber}, {"EffectiveDate", "01/15/2027"},
            {"Company", "Stateside"}, {"Underwriter", "J. Smith"}, {"Premium", premium}}}
        Return Logged(AddressOf test.WritetoHistoryTable_CodedStep)
    End Function

    ''' <summary>
    ''' Each row comes back as its first six columns joined by "|", in insert order; Created is only
    ''' checked to parse as a date, because its text depends on the clock and the culture.
    ''' </summary>
    Private Shared Function Rows() As List(Of String)
        Using db As New SqliteConnection("Data Source=MPL_TestData.db")
            db.Open()
            Dim query = db.CreateCommand()
            query.CommandText = "SELECT CurrentPolicyNumber, PolicyIdentifier, EffectiveDate, Company, Underwriter, Premium, Created FROM HistoryTable ORDER BY rowid"
            Dim found As New List(Of String)
            Using reader = query.ExecuteReader()
                While reader.Read()
                    Assert.True(DateTime.TryParse(reader.GetString(6), Nothing))
                    found.Add(String.Join("|", Enumerable.Range(0, 6).Select(Function(i) reader.GetString(i))))
                End While
            End Using
            Return found
        End Using
    End Function

    <Fact>
    Public Sub EachBoundRowAddsOneHistoryRow()
        ' The expected premium text is formatted with the same "c2" in the test's own culture, so
        ' the check holds under any culture.
        Assert.Contains("Premium: " & (1234.5).ToString("c2"), WriteRow("PL-1", "1234.5"))
        WriteRow("PL-2", "80")
        ' "80" is stored as the currency text of 80.0, since the step formats every premium with
        ' "c2".
        Assert.Equal({$"PL-1|QMPL-PL-1|01/15/2027|Stateside|J. Smith|{(1234.5).ToString("c2")}",
                      $"PL-2|QMPL-PL-2|01/15/2027|Stateside|J. Smith|{(80.0).ToString("c2")}"}, Rows())
    End Sub

    <Fact>
    Public Sub PremiumThatIsNotANumberThrowsAndAddsNoRow()
        ' CDbl("n/a") throws before the connection is opened, so no insert is attempted.
        Assert.Throws(Of InvalidCastException)(Function() WriteRow("PL-3", "n/a"))
        Assert.Empty(Rows())
    End Sub

    <Fact>
    Public Sub FailedInsertThrowsAndStillClosesTheConnection()
        ' Dropping the table makes the step's INSERT fail after the connection is open, which
        ' exercises its Finally block.
        Using db As New SqliteConnection("Data Source=MPL_TestData.db")
            db.Open()
            Dim drop = db.CreateCommand()
            drop.CommandText = "DROP TABLE HistoryTable"
            drop.ExecuteNonQuery()
        End Using
        Assert.Throws(Of SqliteException)(Function() WriteRow("PL-4", "80"))
        SqliteConnection.ClearAllPools()
        ' Each entry in /proc/self/fd links to a file this process holds open; after the pools are
        ' cleared, only a connection left unclosed would still point at the database.
        Dim openFiles = IO.Directory.GetFiles("/proc/self/fd").Select(Function(fd) New IO.FileInfo(fd).LinkTarget)
        Assert.DoesNotContain(IO.Path.Combine(_work, "MPL_TestData.db"), openFiles)
    End Sub

End Class
