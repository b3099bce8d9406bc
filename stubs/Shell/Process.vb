' Stand-in for the vendor's order page, which the calculator's order buttons open through
' System.Diagnostics.Process.Start. Mono shell-executes an address only through Windows, so this
' class, compiled into the calculator, takes the place of System's: it opens nothing and writes
' the address it is handed to standard output. It unlocks nothing.
Namespace Global.System.Diagnostics

    Public Class Process
        Public Shared Function Start(ByVal fileName As String) As Process
            Console.WriteLine("Order page: " & fileName)
            Return Nothing
        End Function
    End Class

End Namespace
