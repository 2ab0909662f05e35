' Stand-in for the Windows shell behind Process.Start, compiled in off Windows. Mono 6.8 opens no web
' address through Process.Start on Linux: when the address is not a program, its shell-execute
' gives up before it hands the address to xdg-open (seen). The program's Process.Start calls bind
' to this class: an http or https address goes to the desktop's default browser through xdg-open,
' anything else to Mono's own Process.Start.
Imports System.Reflection
Imports System.Runtime.ExceptionServices

Namespace Global.System.Diagnostics

    Public NotInheritable Class Process
        Private Shared ReadOnly MonoProcess As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

        Public Shared Sub Start(fileName As String)
            Dim address As Uri = Nothing
            If Uri.TryCreate(fileName, UriKind.Absolute, address) AndAlso (address.Scheme = Uri.UriSchemeHttp OrElse address.Scheme = Uri.UriSchemeHttps) Then
                Start("xdg-open", address.AbsoluteUri)
            Else
                StartWithMono(fileName)
            End If
        End Sub

        Public Shared Sub Start(fileName As String, arguments As String)
            StartWithMono(fileName, arguments)
        End Sub

        Private Shared Sub StartWithMono(ParamArray arguments As String())
            Try
                MonoProcess.GetMethod("Start", arguments.Select(Function(a) GetType(String)).ToArray()).Invoke(Nothing, arguments)
            Catch ex As TargetInvocationException
                ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            End Try
        End Sub
    End Class

End Namespace
