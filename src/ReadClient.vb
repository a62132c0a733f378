
''' <summary>
''' Gives callers a typed, synchronous proxy for a remote read-only service. Each public method
''' takes its filter arguments and passes them unchanged to the channel that the base ClientBase
''' builds from the Read contract, then returns whatever array the reply deserializes into. The
''' constructors only decide where that channel's binding and address come from: either the
''' application configuration or objects passed in by the caller. The Read interface below supplies
''' the operation names and action strings the channel uses to build each request. Its contract
''' requires a session, so all calls made through one ReadClient instance share one sessionful
''' channel, and the debugger steps over these pass-through methods.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ReadClient
    Inherits System.ServiceModel.ClientBase(Of WSDemo1.ReadCows.Read)
    Implements WSDemo1.ReadCows.Read
    
    ''' <summary>
    ''' Uses the endpoint in the application configuration whose contract is named "ReadCows.Read".
    ''' ClientBase throws when it cannot choose exactly one such endpoint, so a configuration that
    ''' lists several needs one of the named overloads below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Selects a configured endpoint by its name. The binding, behaviors and address all come from
    ''' that one entry, so the same build can point at different services by changing configuration
    ''' only.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Keeps the named endpoint's binding and behaviors but replaces its address with this string.
    ''' The string is turned into an EndpointAddress, so a malformed URI fails here, before any
    ''' operation is called.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Works like the string overload but takes an EndpointAddress that is already built. Such an
    ''' address can also carry an identity or headers, which a bare string cannot express.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Builds the channel entirely from code, with no configuration lookup. The binding must
    ''' support sessions, because the contract requires one. Otherwise opening the channel fails on
    ''' the first call, not here.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Every operation in this class follows the same path. MyBase.Channel opens the channel on
    ''' first use, and the call then blocks until the reply arrives or the binding's timeout
    ''' expires. Faults returned by the service and communication errors reach the caller unchanged.
    ''' After such an error the sessionful channel can be left faulted, and then the client has to
    ''' be aborted and a new one created. A deleted value of Nothing is sent as an absent value, not
    ''' as zero.
    ''' </summary>
    Public Function ReadSites(ByVal id As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Site() Implements WSDemo1.ReadCows.Read.ReadSites
        Return MyBase.Channel.ReadSites(id, deleted)
    End Function
    
    ''' <summary>
    ''' The two include flags are separate nullable values, so a caller can leave either one unset
    ''' instead of forcing True or False. All five arguments are passed positionally in the order
    ''' the interface declares.
    ''' </summary>
    Public Function ReadOrganizations(ByVal id As String, ByVal siteId As String, ByVal includeOrgs As System.Nullable(Of Boolean), ByVal includeDepts As System.Nullable(Of Boolean), ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Organization() Implements WSDemo1.ReadCows.Read.ReadOrganizations
        Return MyBase.Channel.ReadOrganizations(id, siteId, includeOrgs, includeDepts, deleted)
    End Function
    
    ''' <summary>
    ''' ReadProjects and ReadIndividuals have the same id, siteId, orgId and deleted shape. A caller
    ''' usually fills only the identifiers it wants to filter on and leaves the others as Nothing.
    ''' </summary>
    Public Function ReadProjects(ByVal id As String, ByVal siteId As String, ByVal orgId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Project() Implements WSDemo1.ReadCows.Read.ReadProjects
        Return MyBase.Channel.ReadProjects(id, siteId, orgId, deleted)
    End Function
    
    Public Function ReadIndividuals(ByVal id As String, ByVal siteId As String, ByVal orgId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Individual() Implements WSDemo1.ReadCows.Read.ReadIndividuals
        Return MyBase.Channel.ReadIndividuals(id, siteId, orgId, deleted)
    End Function
    
    ''' <summary>
    ''' Only an individual's id and the deleted filter are sent. Which basic roles come back for
    ''' that id is decided entirely by the service.
    ''' </summary>
    Public Function ReadBasicRole(ByVal indId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.BasicRole() Implements WSDemo1.ReadCows.Read.ReadBasicRole
        Return MyBase.Channel.ReadBasicRole(indId, deleted)
    End Function
    
    Public Function ReadMetrics(ByVal ancestorId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Metric() Implements WSDemo1.ReadCows.Read.ReadMetrics
        Return MyBase.Channel.ReadMetrics(ancestorId, deleted)
    End Function
    
    ''' <summary>
    ''' dtStart and dtEnd are independent nullable dates. A caller can send one end of the range,
    ''' both ends, or neither, and any end left as Nothing goes across as null.
    ''' </summary>
    Public Function ReadMetricData(ByVal metricId As String, ByVal archiveId As String, ByVal dtStart As System.Nullable(Of Date), ByVal dtEnd As System.Nullable(Of Date), ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.MetricData() Implements WSDemo1.ReadCows.Read.ReadMetricData
        Return MyBase.Channel.ReadMetricData(metricId, archiveId, dtStart, dtEnd, deleted)
    End Function
    
    ''' <summary>
    ''' Unlike most neighbouring operations, this one has no deleted argument, so the caller cannot
    ''' pass that filter here.
    ''' </summary>
    Public Function ReadMetricOwners(ByVal metricId As String, ByVal archiveId As String) As WSDemo1.ReadCows.MetricOwner() Implements WSDemo1.ReadCows.Read.ReadMetricOwners
        Return MyBase.Channel.ReadMetricOwners(metricId, archiveId)
    End Function
    
    Public Function ReadDialogs(ByVal ancestorId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Dialog() Implements WSDemo1.ReadCows.Read.ReadDialogs
        Return MyBase.Channel.ReadDialogs(ancestorId, deleted)
    End Function
    
    Public Function ReadBasicRoleDialogs(ByVal basicRoleId As String, ByVal dialogId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.BasicRoleDialog() Implements WSDemo1.ReadCows.Read.ReadBasicRoleDialogs
        Return MyBase.Channel.ReadBasicRoleDialogs(basicRoleId, dialogId, deleted)
    End Function
    
    ''' <summary>
    ''' The argument order here starts with siteId, not with an item id as ReadProjects does.
    ''' Because the arguments are all Strings, swapping two of them still compiles but sends the
    ''' wrong filter.
    ''' </summary>
    Public Function ReadTasks(ByVal siteId As String, ByVal ancestorId As String, ByVal taskId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Task() Implements WSDemo1.ReadCows.Read.ReadTasks
        Return MyBase.Channel.ReadTasks(siteId, ancestorId, taskId, deleted)
    End Function
    
    Public Function ReadPerformanceIndicators(ByVal individualId As String, ByVal basicRoleId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.PerformanceIndicator() Implements WSDemo1.ReadCows.Read.ReadPerformanceIndicators
        Return MyBase.Channel.ReadPerformanceIndicators(individualId, basicRoleId, deleted)
    End Function
    
    ''' <summary>
    ''' rowType is a plain Integer, not a nullable one, so every call sends a concrete value. An
    ''' unset variable therefore arrives as 0 rather than as no value.
    ''' </summary>
    Public Function ReadArchives(ByVal siteId As String, ByVal ancestorId As String, ByVal itemId As String, ByVal organizationId As String, ByVal archiveId As String, ByVal rowType As Integer) As WSDemo1.ReadCows.Archive() Implements WSDemo1.ReadCows.Read.ReadArchives
        Return MyBase.Channel.ReadArchives(siteId, ancestorId, itemId, organizationId, archiveId, rowType)
    End Function
    
    Public Function ReadGroups(ByVal siteId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Group() Implements WSDemo1.ReadCows.Read.ReadGroups
        Return MyBase.Channel.ReadGroups(siteId, deleted)
    End Function
    
    ''' <summary>
    ''' Returns the same Individual element type as ReadIndividuals, so code that handles one result
    ''' can handle the other.
    ''' </summary>
    Public Function ReadAdministrators(ByVal siteId As String) As WSDemo1.ReadCows.Individual() Implements WSDemo1.ReadCows.Read.ReadAdministrators
        Return MyBase.Channel.ReadAdministrators(siteId)
    End Function
    
    Public Function ReadPhases(ByVal siteId As String) As WSDemo1.ReadCows.Phase() Implements WSDemo1.ReadCows.Read.ReadPhases
        Return MyBase.Channel.ReadPhases(siteId)
    End Function
    
    Public Function ReadStatuses(ByVal siteId As String) As WSDemo1.ReadCows.Status() Implements WSDemo1.ReadCows.Read.ReadStatuses
        Return MyBase.Channel.ReadStatuses(siteId)
    End Function
    
    Public Function ReadColors(ByVal siteId As String) As WSDemo1.ReadCows.Color() Implements WSDemo1.ReadCows.Read.ReadColors
        Return MyBase.Channel.ReadColors(siteId)
    End Function
    
    ''' <summary>
    ''' ReadTeamMembers and ReadPeopleResponsible both return TeamMember arrays, keyed by a project
    ''' id and a task id respectively.
    ''' </summary>
    Public Function ReadTeamMembers(ByVal projectId As String) As WSDemo1.ReadCows.TeamMember() Implements WSDemo1.ReadCows.Read.ReadTeamMembers
        Return MyBase.Channel.ReadTeamMembers(projectId)
    End Function
    
    Public Function ReadPeopleResponsible(ByVal taskId As String) As WSDemo1.ReadCows.TeamMember() Implements WSDemo1.ReadCows.Read.ReadPeopleResponsible
        Return MyBase.Channel.ReadPeopleResponsible(taskId)
    End Function
    
    Public Function ReadComments(ByVal ancestorId As String) As WSDemo1.ReadCows.Comment() Implements WSDemo1.ReadCows.Read.ReadComments
        Return MyBase.Channel.ReadComments(ancestorId)
    End Function
    
    ''' <summary>
    ''' childType has the same nullable Byte shape as the deleted arguments elsewhere, but it is a
    ''' different argument and goes across under its own name.
    ''' </summary>
    Public Function ReadPermissions(ByVal rowId As String, ByVal childType As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Permission() Implements WSDemo1.ReadCows.Read.ReadPermissions
        Return MyBase.Channel.ReadPermissions(rowId, childType)
    End Function
    
    Public Function ReadRelatedLinks(ByVal ancestorId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.RelatedLink() Implements WSDemo1.ReadCows.Read.ReadRelatedLinks
        Return MyBase.Channel.ReadRelatedLinks(ancestorId, deleted)
    End Function
    
    ''' <summary>
    ''' The four scope and criteria operations from here down all return ListItem arrays. Callers
    ''' tell the results apart only by which operation they called.
    ''' </summary>
    Public Function ReadProjectScope(ByVal projectId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem() Implements WSDemo1.ReadCows.Read.ReadProjectScope
        Return MyBase.Channel.ReadProjectScope(projectId, deleted)
    End Function
    
    Public Function ReadSupervisoryScope(ByVal individualId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem() Implements WSDemo1.ReadCows.Read.ReadSupervisoryScope
        Return MyBase.Channel.ReadSupervisoryScope(individualId, deleted)
    End Function
    
    Public Function ReadEvaluationCriteria(ByVal projectId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem() Implements WSDemo1.ReadCows.Read.ReadEvaluationCriteria
        Return MyBase.Channel.ReadEvaluationCriteria(projectId, deleted)
    End Function
    
    Public Function ReadAccountability(ByVal individualId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem() Implements WSDemo1.ReadCows.Read.ReadAccountability
        Return MyBase.Channel.ReadAccountability(individualId, deleted)
    End Function
    
    ''' <summary>
    ''' Takes no arguments. Its elements use ReadStatisticsResult, a type separate from the entity
    ''' types that the other operations return.
    ''' </summary>
    Public Function ReadStatistics() As WSDemo1.ReadCows.ReadStatisticsResult() Implements WSDemo1.ReadCows.Read.ReadStatistics
        Return MyBase.Channel.ReadStatistics()
    End Function
End Class

''' <summary>
''' Describes the contract the proxy's channel is built from. ConfigurationName ties it to
''' configuration endpoints whose contract reads "ReadCows.Read". Namespace sets the XML namespace
''' of every message, and SessionMode.Required makes the channel reject any binding that cannot
''' carry a session. Renaming this interface does not change what goes over the wire, but changing
''' these attribute values does.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(Namespace:="http://telrovan.com/api/alpha/2", ConfigurationName:="ReadCows.Read", SessionMode:=System.ServiceModel.SessionMode.Required)>  _
Public Interface Read
    
    ''' <summary>
    ''' The Action string is the action the request is sent with and the one the service dispatches
    ''' on. ReplyAction is the action the reply must carry. If either is edited without the service
    ''' matching it, calls to that operation fail. Parameter names here become element names in the
    ''' request, so renaming one changes what the service receives.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadSites", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadSitesResponse")>  _
    Function ReadSites(ByVal id As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Site()
    
    ''' <summary>
    ''' The element names the service reads are taken from these parameter names, not from the names
    ''' used in the ReadClient method. The two lists only have to agree in order and type.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadOrganizations", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadOrganizationsResponse")>  _
    Function ReadOrganizations(ByVal id As String, ByVal siteId As String, ByVal includeOrgs As System.Nullable(Of Boolean), ByVal includeDepts As System.Nullable(Of Boolean), ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Organization()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadProjects", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadProjectsResponse")>  _
    Function ReadProjects(ByVal id As String, ByVal siteId As String, ByVal orgId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Project()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadIndividuals", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadIndividualsResponse")>  _
    Function ReadIndividuals(ByVal id As String, ByVal siteId As String, ByVal orgId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Individual()
    
    ''' <summary>
    ''' The parameter is indId here, and that name is what the request carries. Changing it to match
    ''' the id parameters elsewhere would send an element the service does not expect.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadBasicRole", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadBasicRoleResponse")>  _
    Function ReadBasicRole(ByVal indId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.BasicRole()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadMetrics", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadMetricsResponse")>  _
    Function ReadMetrics(ByVal ancestorId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Metric()
    
    ''' <summary>
    ''' Date values are serialized as XML date-time values, and a Nothing bound is sent as null, so
    ''' both range ends are optional on the wire.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadMetricData", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadMetricDataResponse")>  _
    Function ReadMetricData(ByVal metricId As String, ByVal archiveId As String, ByVal dtStart As System.Nullable(Of Date), ByVal dtEnd As System.Nullable(Of Date), ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.MetricData()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadMetricOwners", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadMetricOwnersResponse")>  _
    Function ReadMetricOwners(ByVal metricId As String, ByVal archiveId As String) As WSDemo1.ReadCows.MetricOwner()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadDialogs", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadDialogsResponse")>  _
    Function ReadDialogs(ByVal ancestorId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Dialog()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadBasicRoleDialogs", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadBasicRoleDialogsResponse")>  _
    Function ReadBasicRoleDialogs(ByVal basicRoleId As String, ByVal dialogId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.BasicRoleDialog()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadTasks", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadTasksResponse")>  _
    Function ReadTasks(ByVal siteId As String, ByVal ancestorId As String, ByVal taskId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Task()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadPerformanceIndicators", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadPerformanceIndicatorsResponse")>  _
    Function ReadPerformanceIndicators(ByVal individualId As String, ByVal basicRoleId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.PerformanceIndicator()
    
    ''' <summary>
    ''' rowType is the only non-nullable, non-String argument in the contract, so its element is
    ''' always present in the request.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadArchives", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadArchivesResponse")>  _
    Function ReadArchives(ByVal siteId As String, ByVal ancestorId As String, ByVal itemId As String, ByVal organizationId As String, ByVal archiveId As String, ByVal rowType As Integer) As WSDemo1.ReadCows.Archive()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadGroups", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadGroupsResponse")>  _
    Function ReadGroups(ByVal siteId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Group()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadAdministrators", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadAdministratorsResponse")>  _
    Function ReadAdministrators(ByVal siteId As String) As WSDemo1.ReadCows.Individual()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadPhases", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadPhasesResponse")>  _
    Function ReadPhases(ByVal siteId As String) As WSDemo1.ReadCows.Phase()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadStatuses", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadStatusesResponse")>  _
    Function ReadStatuses(ByVal siteId As String) As WSDemo1.ReadCows.Status()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadColors", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadColorsResponse")>  _
    Function ReadColors(ByVal siteId As String) As WSDemo1.ReadCows.Color()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadTeamMembers", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadTeamMembersResponse")>  _
    Function ReadTeamMembers(ByVal projectId As String) As WSDemo1.ReadCows.TeamMember()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadPeopleResponsible", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadPeopleResponsibleResponse")>  _
    Function ReadPeopleResponsible(ByVal taskId As String) As WSDemo1.ReadCows.TeamMember()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadComments", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadCommentsResponse")>  _
    Function ReadComments(ByVal ancestorId As String) As WSDemo1.ReadCows.Comment()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadPermissions", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadPermissionsResponse")>  _
    Function ReadPermissions(ByVal rowId As String, ByVal childType As System.Nullable(Of Byte)) As WSDemo1.ReadCows.Permission()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadRelatedLinks", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadRelatedLinksResponse")>  _
    Function ReadRelatedLinks(ByVal ancestorId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.RelatedLink()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadProjectScope", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadProjectScopeResponse")>  _
    Function ReadProjectScope(ByVal projectId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadSupervisoryScope", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadSupervisoryScopeResponse")>  _
    Function ReadSupervisoryScope(ByVal individualId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadEvaluationCriteria", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadEvaluationCriteriaResponse")>  _
    Function ReadEvaluationCriteria(ByVal projectId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem()
    
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadAccountability", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadAccountabilityResponse")>  _
    Function ReadAccountability(ByVal individualId As String, ByVal deleted As System.Nullable(Of Byte)) As WSDemo1.ReadCows.ListItem()
    
    ''' <summary>
    ''' An operation with no parameters still sends a request carrying this action. The reply holds
    ''' the array of statistics results.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://telrovan.com/api/alpha/2/Read/ReadStatistics", ReplyAction:="http://telrovan.com/api/alpha/2/Read/ReadStatisticsResponse")>  _
    Function ReadStatistics() As WSDemo1.ReadCows.ReadStatisticsResult()
End Interface
