' Stand-in for the remote Read service: the records it serves, read from a data file.

''' <summary>
''' Every record that the stand-in serves, an array for each kind, read with DataContractSerializer
''' from a data file (data.xml). An array that the file leaves out is Nothing and holds no rows.
''' </summary>
<DataContract(Namespace:="urn:ReadService")>
Public Class Store
    <DataMember> Public Accountability As ListItem()
    ''' <summary>The IDs of the individuals that administer their site.</summary>
    <DataMember> Public Administrators As Guid()
    <DataMember> Public Archives As Archive()
    <DataMember> Public BasicRoleDialogs As BasicRoleDialog()
    <DataMember> Public BasicRoles As BasicRole()
    <DataMember> Public Colors As Color()
    ''' <summary>Comments carry no ancestor field, so each list stands under the ID of its record.</summary>
    <DataMember> Public Comments As Attached(Of Comment)()
    <DataMember> Public Dialogs As Dialog()
    <DataMember> Public EvaluationCriteria As ListItem()
    <DataMember> Public Groups As Group()
    <DataMember> Public Individuals As Individual()
    <DataMember> Public MetricData As MetricData()
    <DataMember> Public MetricOwners As MetricOwner()
    <DataMember> Public Metrics As Metric()
    <DataMember> Public Organizations As Organization()
    <DataMember> Public PerformanceIndicators As PerformanceIndicator()
    <DataMember> Public Permissions As Permission()
    <DataMember> Public Phases As Phase()
    <DataMember> Public Projects As Project()
    <DataMember> Public ProjectScope As ListItem()
    ''' <summary>Related links carry no ancestor field either.</summary>
    <DataMember> Public RelatedLinks As Attached(Of RelatedLink)()
    <DataMember> Public Sites As Site()
    <DataMember> Public Statuses As Status()
    <DataMember> Public SupervisoryScope As ListItem()
    <DataMember> Public Tasks As WSDemo1.ReadCows.Task()
    <DataMember> Public TeamMembers As TeamMember()

    Public Shared Function Load(path As String) As Store
        Using stream = IO.File.OpenRead(path)
            Return DirectCast(New DataContractSerializer(GetType(Store)).ReadObject(stream), Store)
        End Using
    End Function
End Class

''' <summary>The records that belong to the record whose ID is OwnerID.</summary>
<DataContract(Name:="Attached{0}", Namespace:="urn:ReadService")>
Public Class Attached(Of T)
    <DataMember(Order:=1)> Public OwnerID As Guid
    <DataMember(Order:=2)> Public Items As T()
End Class
