Imports System.IO
Imports Pelsalio
Imports Xunit

Public Class LoggingTests
    Implements IDisposable

    ''' <summary>
    ''' Collects everything Logging writes during one test; xUnit builds a new instance for each
    ''' test, so output never carries over from one test to the next.
    ''' </summary>
    Private ReadOnly Writer As New StringWriter()

    Public Sub New()
        ' Points the shared static output at this test's writer before the test body runs, so
        ' Lines sees only what this test wrote.
        Logging.OutputStream = Writer
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restores the console and turns every level back on, because the Show flags are shared
        ' static state that the next test would otherwise inherit.
        Logging.OutputStream = Console.Out
        Logging.ShowInfo = True : Logging.ShowWarning = True : Logging.ShowDebug = True
        Logging.ShowSevere = True : Logging.ShowConfig = True : Logging.ShowTodo = True
    End Sub

    Private Function Lines() As String()
        ' Splitting on the platform newline with empty entries removed means a trailing newline
        ' adds no blank final item.
        Return Writer.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub EachLevelWritesItsTagOnlyWhileShown()
        ' Each tuple pairs a setter for one level's Show flag with that level's writer and the tag
        ' it should print.
        Dim levels = {
            (New Action(Of Boolean)(Sub(v) Logging.ShowInfo = v), New Action(Of String)(Sub(t) Logging.Info(t)), "INFO"),
            (New Action(Of Boolean)(Sub(v) Logging.ShowWarning = v), New Action(Of String)(Sub(t) Logging.Warning(t)), "WARN"),
            (New Action(Of Boolean)(Sub(v) Logging.ShowDebug = v), New Action(Of String)(Sub(t) Logging.Debug(t)), "DEBUG"),
            (New Action(Of Boolean)(Sub(v) Logging.ShowSevere = v), New Action(Of String)(Sub(t) Logging.Severe(t)), "SEVERE"),
            (New Action(Of Boolean)(Sub(v) Logging.ShowConfig = v), New Action(Of String)(Sub(t) Logging.Config(t)), "CONFIG"),
            (New Action(Of Boolean)(Sub(v) Logging.ShowTodo = v), New Action(Of String)(Sub(t) Logging.Todo(t)), "TODO")}
        ' Messages written while a level is hidden must leave nothing behind, so only six "shown"
        ' lines appear, in the order of the list.
        For Each level In levels
            level.Item1(False)
            level.Item2("hidden")
            level.Item1(True)
            level.Item2("shown")
        Next
        Assert.Equal({"[INFO] shown", "[WARN] shown", "[DEBUG] shown", "[SEVERE] shown", "[CONFIG] shown", "[TODO] shown"}, Lines())
    End Sub

    <Fact>
    Public Sub ArgumentsFormatTheTextAndWithoutThemItIsWrittenAsItIs()
        ' When arguments are passed, the text is treated as a format string, so {0} becomes 5 and
        ' {1} becomes z.
        Logging.Info("x={0}, y={1}", 5, "z")
        ' With no arguments, braces are not parsed, and a Nothing text still writes the tag
        ' followed by a space.
        Logging.Warning("{not a placeholder}")
        Logging.Debug(Nothing)
        Assert.Equal({"[INFO] x=5, y=z", "[WARN] {not a placeholder}", "[DEBUG] "}, Lines())
    End Sub

End Class
