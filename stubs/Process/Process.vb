' Stands in for System.Diagnostics.Process.Start, the one member of the framework's Process that
' the tools call; it hands back the framework's Process it started, which a design run waits on.
' Mono 6.8's shell-execute, which Process.Start uses for a file that is not a program, gives up
' before it runs xdg-open, so Help.chm never opened ("Access denied"). Compiled as source into each
' tool, this class takes the place of the framework's: a program or script (.exe, .bat) starts as
' before through the framework's Process, and any other file is handed to xdg-open, which opens it
' in the viewer for its type.
Namespace Global.System.Diagnostics

    Public Class Process

        Public Shared Function Start(ByVal fileName As String) As Object
            Return Start(fileName, "")
        End Function

        Public Shared Function Start(ByVal fileName As String, ByVal arguments As String) As Object
            Dim info As New ProcessStartInfo(fileName, arguments)
            Select Case IO.Path.GetExtension(fileName).ToLower()
                Case ".exe", ".bat"
                Case Else
                    ' MONO_IOMAP maps the path of a program started, but not an argument.
                    info = New ProcessStartInfo("xdg-open", """" & fileName.Replace("\", "/") & """") With {.UseShellExecute = False}
            End Select
            Try
                Return Type.GetType("System.Diagnostics.Process, System").GetMethod("Start", {GetType(ProcessStartInfo)}).Invoke(Nothing, {info})
            Catch ex As Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
        End Function
    End Class
End Namespace
