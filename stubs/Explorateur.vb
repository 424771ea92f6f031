' Stand-in for the Windows shell's "open" (ShellExecute), which Mono cannot do here: Process.Start
' with UseShellExecute hands a web or mail address, or a document, to xdg-open (Debian's
' xdg-utils), which opens it with the program the desktop associates with it, as the Windows shell
' does. A program is started as such, by the framework's own Process class. Only the Start calls
' the program makes are here.

Namespace Global.System.Diagnostics

    Public NotInheritable Class Process

        Private Shared ReadOnly PROCESSUS As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

        Public Shared Function Start(ByVal fileName As String) As Object
            Return Start(New ProcessStartInfo(fileName))
        End Function

        Public Shared Function Start(ByVal startInfo As ProcessStartInfo) As Object
            Dim INFO As ProcessStartInfo = startInfo
            Dim CIBLE As String = If(INFO.FileName, "").Replace("\"c, IO.Path.DirectorySeparatorChar)
            If INFO.UseShellExecute AndAlso (Text.RegularExpressions.Regex.IsMatch(CIBLE, "^(https?|mailto):", Text.RegularExpressions.RegexOptions.IgnoreCase) _
                                            OrElse (IO.File.Exists(CIBLE) AndAlso Not CIBLE.EndsWith(".exe", StringComparison.OrdinalIgnoreCase))) Then
                INFO = New ProcessStartInfo("xdg-open", """" & CIBLE & """") With {.UseShellExecute = False}
            End If
            Try
                Return PROCESSUS.GetMethod("Start", New Type() {GetType(ProcessStartInfo)}).Invoke(Nothing, New Object() {INFO})
            Catch ex As Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
        End Function

    End Class

End Namespace
