' Stand-in for the desktop's opening of an address (Windows' shell execute), for Process.Start as
' the project calls it. Mono's Process.Start(address) fails on Linux even where xdg-open is on the
' PATH, so an address goes to xdg-open as a program, through Mono's own Process.
Namespace Global.System.Diagnostics

    Public Class Process
        Private Shared ReadOnly Mono As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

        Public Shared Sub Start(fileName As String)
            Start("xdg-open", """" & fileName & """")
        End Sub

        Public Shared Sub Start(fileName As String, arguments As String)
            Mono.GetMethod("Start", {GetType(String), GetType(String)}).Invoke(Nothing, {fileName, arguments})
        End Sub
    End Class
End Namespace
