''' <summary>
''' Hosts the Read service stand-in of stubs/ in the test, on a free localhost port, with the records
''' of ReadTests.Records. Closed when the tests of the class are done.
''' </summary>
Public NotInheritable Class StandIn
    Implements IDisposable

    Public ReadOnly Address As String
    Private ReadOnly Host As ServiceHost

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Address = String.Format("net.tcp://{0}/Read", probe.LocalEndpoint)
        probe.Stop()
        Host = ReadService.Service.Host(ReadTests.Records())
        Host.AddServiceEndpoint(GetType(Read), New NetTcpBinding(SecurityMode.None), Address)
        Host.Open()
    End Sub

    ''' <summary>A client made from code, as a program without configuration makes it.</summary>
    Public Function Client() As ReadClient
        Return New ReadClient(New NetTcpBinding(SecurityMode.None), New EndpointAddress(Address))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Close()
    End Sub
End Class
