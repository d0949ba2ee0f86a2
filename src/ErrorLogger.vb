Option Explicit On
Option Strict On

Partial Public NotInheritable Class ErrorLogger
    ''' <summary>
    ''' 写日志文件
    ''' </summary>
    ''' <param name="ex">异常的Exception对象</param>
    ''' <remarks></remarks>
    <System.Diagnostics.Conditional("FAST_LOG")> _
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Shared Sub LogException(ByVal ex As Exception)
        ' Calls compile in only where the calling file defines FAST_LOG, as both form files do.
        LogException(ex.ToString(), New Object() {})
    End Sub

    ''' <summary>
    ''' Appends the formatted text, with the time, to error.log beside the program.
    ''' </summary>
    Public Shared Sub LogException(ByVal format As String, ByVal args As Object())
        Dim text As String = If(args.Length = 0, format, String.Format(format, args))
        IO.File.AppendAllText(IO.Path.Combine(Application.StartupPath, "error.log"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text & Environment.NewLine)
    End Sub

End Class
