' Stand-in for the ArtOfTest.WebAii test framework: the test runner's side of a coded test.
Imports System.Reflection
Imports ArtOfTest.WebAii.Core

Namespace ArtOfTest.WebAii.Design

    <AttributeUsage(AttributeTargets.Method)>
    Public Class CodedStepAttribute
        Inherits Attribute

        Public Sub New(description As String)
        End Sub

    End Class

    ''' <summary>
    ''' The base of a coded test: its manager, browser, log and bound data row.
    ''' </summary>
    Public Class BaseWebAiiTest

        Private _manager As Manager

        Public Property Manager As Manager
            Get
                Return If(_manager, ArtOfTest.WebAii.Core.Manager.Current)
            End Get
            Set(value As Manager)
                _manager = value
            End Set
        End Property

        Public ReadOnly Property ActiveBrowser As Browser
            Get
                Return Manager.ActiveBrowser
            End Get
        End Property

        Public ReadOnly Property Log As IO.TextWriter
            Get
                Return Console.Out
            End Get
        End Property

        Public Property Data As Dictionary(Of String, String)

        ''' <summary>
        ''' Runs the coded steps, in declared order, of the test class that the .tstest file names.
        ''' </summary>
        Public Sub ExecuteTest(path As String)
            Dim name = IO.Path.GetFileNameWithoutExtension(path.Replace("\"c, "/"c))
            Dim testType = AppDomain.CurrentDomain.GetAssemblies().Select(Function(a) a.GetType(name)).
                FirstOrDefault(Function(t) t IsNot Nothing AndAlso t.IsSubclassOf(GetType(BaseWebAiiTest)))
            If testType Is Nothing Then Throw New ArgumentException("No test class for " & path)
            Dim test = CType(Activator.CreateInstance(testType), BaseWebAiiTest)
            test.Manager = Manager
            test.Data = Data
            For Each stepMethod In testType.GetMethods().Where(Function(m) m.IsDefined(GetType(CodedStepAttribute))).OrderBy(Function(m) m.MetadataToken)
                stepMethod.Invoke(test, BindingFlags.DoNotWrapExceptions, Nothing, Nothing, Nothing)
            Next
        End Sub

    End Class

End Namespace
