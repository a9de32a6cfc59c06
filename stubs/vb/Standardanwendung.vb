' Stand-in for one member of Mono's run-time library that fails here: Process.Start(Datei) of a
' document throws "Access denied" under Mono instead of opening it in the system's default
' application, and of a link it throws "Cannot find the specified file". Under Mono, f_Starten
' hands the file or link to xdg-open; elsewhere it is Process.Start.
Namespace nmsLogging

    Friend Module Standardanwendung

        Friend Function f_Starten(ByVal Datei As String) As Process
            If Type.GetType("Mono.Runtime") Is Nothing Then Return Process.Start(Datei)
            Return Process.Start(New ProcessStartInfo("xdg-open", """" & Datei & """") With {.UseShellExecute = False})
        End Function

    End Module

End Namespace
