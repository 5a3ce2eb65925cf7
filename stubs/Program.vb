' Stand-in of the lookup web service, for running and testing TalviLix where the real service can't
' be had. It serves the project's own contract on basicHttpBinding until it is stopped, at the
' address given as its argument, or else at the one src/App.config points the program at.
Module Program
    Sub Main(args As String())
        Dim host As New ServiceHost(GetType(LookupService))
        host.AddServiceEndpoint(GetType(wspHVLookupSoap), New BasicHttpBinding(), If(args.FirstOrDefault(), "http://localhost:8731/LookupService"))
        host.Open()
        Console.WriteLine("Lookup stand-in listening at " & host.Description.Endpoints(0).Address.ToString())
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
