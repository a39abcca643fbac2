''' <summary>
''' Formats leveled messages as "[LEVEL] text" lines on one shared writer; each public level method
''' checks its own switch, all true by default, and forwards to the private Log routine.
''' </summary>
Public Module Logging

  ''' <summary>
  ''' Replacing this writer redirects every level at once; it starts as the console's standard
  ''' output.
  ''' </summary>
  Public Property OutputStream As System.IO.TextWriter = System.Console.Out
  Private Sub Log(Level As String, FormatString As String, ParamArray Arguments As Object())
    ' With no arguments the text is written verbatim, so braces are not parsed and Nothing prints
    ' as empty; otherwise Info("{0} files", 3) writes "[INFO] 3 files".
    OutputStream.WriteLine("[{0}] {1}", Level, If(Arguments.Length = 0, If(FormatString Is Nothing, "", FormatString), String.Format(FormatString, Arguments)))
  End Sub

  Public Property ShowInfo As Boolean = True
  Public Sub Info(FormatString As String, ParamArray Arguments As Object())
    If ShowInfo Then Log("INFO", FormatString, Arguments)
  End Sub

  Public Property ShowWarning As Boolean = True
  Public Sub Warning(FormatString As String, ParamArray Arguments As Object())
    If ShowWarning Then Log("WARN", FormatString, Arguments)
  End Sub

  Public Property ShowDebug As Boolean = True
  Public Sub Debug(FormatString As String, ParamArray Arguments As Object())
    If ShowDebug Then Log("DEBUG", FormatString, Arguments)
  End Sub

  Public Property ShowSevere As Boolean = True
  Public Sub Severe(FormatString As String, ParamArray Arguments As Object())
    If ShowSevere Then Log("SEVERE", FormatString, Arguments)
  End Sub

  Public Property ShowConfig As Boolean = True
  Public Sub Config(FormatString As String, ParamArray Arguments As Object())
    If ShowConfig Then Log("CONFIG", FormatString, Arguments)
  End Sub

  Public Property ShowTodo As Boolean = True
  Public Sub Todo(FormatString As String, ParamArray Arguments As Object())
    If ShowTodo Then Log("TODO", FormatString, Arguments)
  End Sub

End Module
