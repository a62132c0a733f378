' Stand-in for the remote Read service: the console program that serves it.

''' <summary>
''' Serves the contract Read at the endpoint that App.config sets, with the records of data.xml
''' beside the program or of the file named by the first argument, until it is stopped.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim path = If(args.Length > 0, args(0), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.xml"))
        Using host = Service.Host(Store.Load(path))
            ' Mono listens on every interface for "localhost": keep such an endpoint on the loopback address.
            For Each endpoint In host.Description.Endpoints.Where(Function(e) e.ListenUri.IsLoopback)
                endpoint.ListenUri = New UriBuilder(endpoint.ListenUri) With {.Host = Net.IPAddress.Loopback.ToString()}.Uri
            Next
            host.Open()
            For Each endpoint In host.Description.Endpoints
                Console.WriteLine("Read service stand-in at {0}", endpoint.Address)
            Next
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub
End Module
