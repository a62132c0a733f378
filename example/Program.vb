''' <summary>
''' Connects to the Read service by configuration (App.config) and prints each site that is not
''' deleted, with its organizations, projects and individuals.
''' </summary>
Module Program
    Sub Main()
        Dim client As New ReadClient()
        Try
            For Each site In client.ReadSites(Nothing, 0)
                Dim siteId = site.id.ToString()
                Console.WriteLine("Site: {0}", site.name)
                For Each organization In client.ReadOrganizations(Nothing, siteId, Nothing, Nothing, 0)
                    Console.WriteLine("  Organization: {0}", organization.name)
                Next
                For Each project In client.ReadProjects(Nothing, siteId, Nothing, 0)
                    Console.WriteLine("  Project: {0}", project.Name)
                Next
                For Each individual In client.ReadIndividuals(Nothing, siteId, Nothing, 0)
                    Console.WriteLine("  Individual: {0}", individual.FullName)
                Next
            Next
            client.Close()
        Catch When client.State = CommunicationState.Faulted
            client.Abort()
            Throw
        End Try
    End Sub
End Module
