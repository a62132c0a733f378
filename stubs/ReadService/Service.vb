' Stand-in for the remote Read service: the 28 reads of the contract Read, answered from a Store.
' MetricOwner has no archive field, so ReadMetricOwners' archiveId narrows nothing.

''' <summary>
''' Computes each read from the store and its arguments alone. An id argument given as Nothing or ""
''' does not narrow; one that is not a Guid is answered with a FaultException that names it. deleted
''' Nothing gives every row, 0 the rows that are not deleted, any other value only the deleted ones.
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Service
    Implements Read

    Private ReadOnly Store As Store

    Public Sub New(store As Store)
        Me.Store = store
    End Sub

    ''' <summary>A host of the service over the store; its endpoints come from configuration or the caller.</summary>
    Public Shared Function Host(store As Store) As ServiceHost
        Dim result As New ServiceHost(New Service(store))
        result.Description.Behaviors.Add(New FaultsAsSent())
        Return result
    End Function

    Public Function ReadSites(id As String, deleted As Byte?) As Site() Implements Read.ReadSites
        Dim i = IdOf("id", id)
        Return Rows(Store.Sites).Where(Function(r) Hits(i, r.id) AndAlso Kept(deleted, r.deleted)).ToArray()
    End Function

    Public Function ReadOrganizations(id As String, siteId As String, includeOrgs As Boolean?, includeDepts As Boolean?, deleted As Byte?) As Organization() Implements Read.ReadOrganizations
        Dim i = IdOf("id", id), s = IdOf("siteId", siteId)
        Return Rows(Store.Organizations).Where(Function(r) Hits(i, r.id) AndAlso Hits(s, r.siteId) AndAlso
            (r.rowType <> 1 OrElse includeOrgs.GetValueOrDefault(True)) AndAlso (r.rowType <> 2 OrElse includeDepts.GetValueOrDefault(True)) AndAlso
            Kept(deleted, r.deleted OrElse r.deletedByRef)).ToArray()
    End Function

    Public Function ReadProjects(id As String, siteId As String, orgId As String, deleted As Byte?) As Project() Implements Read.ReadProjects
        Dim i = IdOf("id", id), s = IdOf("siteId", siteId), o = IdOf("orgId", orgId)
        Return Rows(Store.Projects).Where(Function(r) Hits(i, r.ID) AndAlso Hits(s, r.Site_ID) AndAlso Hits(o, r.Organization_ID) AndAlso
            Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadIndividuals(id As String, siteId As String, orgId As String, deleted As Byte?) As Individual() Implements Read.ReadIndividuals
        Dim i = IdOf("id", id), s = IdOf("siteId", siteId), o = IdOf("orgId", orgId)
        Return Rows(Store.Individuals).Where(Function(r) Hits(i, r.ID) AndAlso Hits(s, r.Site_ID) AndAlso Hits(o, r.PrimaryOrganizationID) AndAlso
            Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadAdministrators(siteId As String) As Individual() Implements Read.ReadAdministrators
        Dim s = IdOf("siteId", siteId)
        Return Rows(Store.Individuals).Where(Function(r) Hits(s, r.Site_ID) AndAlso Rows(Store.Administrators).Contains(r.ID)).ToArray()
    End Function

    Public Function ReadBasicRole(indId As String, deleted As Byte?) As BasicRole() Implements Read.ReadBasicRole
        Dim i = IdOf("indId", indId)
        Return Rows(Store.BasicRoles).Where(Function(r) Hits(i, r.Individual_ID) AndAlso Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadPerformanceIndicators(individualId As String, basicRoleId As String, deleted As Byte?) As PerformanceIndicator() Implements Read.ReadPerformanceIndicators
        Dim i = IdOf("individualId", individualId), b = IdOf("basicRoleId", basicRoleId)
        Dim roles = Rows(Store.BasicRoles).Where(Function(r) Hits(i, r.Individual_ID)).Select(Function(r) CType(r.ID, Guid?)).ToArray()
        Return Rows(Store.PerformanceIndicators).Where(Function(r) Hits(b, r.BasicRole_ID) AndAlso (i Is Nothing OrElse roles.Contains(r.BasicRole_ID)) AndAlso
            Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadMetrics(ancestorId As String, deleted As Byte?) As Metric() Implements Read.ReadMetrics
        Dim a = IdOf("ancestorId", ancestorId)
        Return Rows(Store.Metrics).Where(Function(r) Hits(a, r.AncestorID) AndAlso Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadMetricData(metricId As String, archiveId As String, dtStart As Date?, dtEnd As Date?, deleted As Byte?) As MetricData() Implements Read.ReadMetricData
        Dim m = IdOf("metricId", metricId), a = IdOf("archiveId", archiveId)
        Return Rows(Store.MetricData).Where(Function(r) Hits(m, r.Metric_ID) AndAlso Hits(a, r.Archive_ID) AndAlso
            Between(r.Date, dtStart, dtEnd) AndAlso
            Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadMetricOwners(metricId As String, archiveId As String) As MetricOwner() Implements Read.ReadMetricOwners
        Dim m = IdOf("metricId", metricId)
        IdOf("archiveId", archiveId)
        Return Rows(Store.MetricOwners).Where(Function(r) Hits(m, r.Metric_ID)).ToArray()
    End Function

    Public Function ReadDialogs(ancestorId As String, deleted As Byte?) As Dialog() Implements Read.ReadDialogs
        Dim a = IdOf("ancestorId", ancestorId)
        Return Rows(Store.Dialogs).Where(Function(r) Hits(a, r.AncestorID) AndAlso Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadBasicRoleDialogs(basicRoleId As String, dialogId As String, deleted As Byte?) As BasicRoleDialog() Implements Read.ReadBasicRoleDialogs
        Dim b = IdOf("basicRoleId", basicRoleId), d = IdOf("dialogId", dialogId)
        Return Rows(Store.BasicRoleDialogs).Where(Function(r) Hits(b, r.BasicRole_ID) AndAlso Hits(d, r.Dialog_ID) AndAlso
            Kept(deleted, Rows(Store.Dialogs).Any(Function(x) x.ID = r.Dialog_ID AndAlso (x.Deleted OrElse x.DeletedByRef)))).ToArray()
    End Function

    Public Function ReadTasks(siteId As String, ancestorId As String, taskId As String, deleted As Byte?) As WSDemo1.ReadCows.Task() Implements Read.ReadTasks
        Dim s = IdOf("siteId", siteId), a = IdOf("ancestorId", ancestorId), t = IdOf("taskId", taskId)
        Return Rows(Store.Tasks).Where(Function(r) Hits(s, r.Site_ID) AndAlso Hits(a, r.AncestorID) AndAlso Hits(t, r.ID) AndAlso
            Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadTeamMembers(projectId As String) As TeamMember() Implements Read.ReadTeamMembers
        Return TeamOf("projectId", projectId)
    End Function

    Public Function ReadPeopleResponsible(taskId As String) As TeamMember() Implements Read.ReadPeopleResponsible
        Return TeamOf("taskId", taskId)
    End Function

    Public Function ReadArchives(siteId As String, ancestorId As String, itemId As String, organizationId As String, archiveId As String, rowType As Integer) As Archive() Implements Read.ReadArchives
        Dim s = IdOf("siteId", siteId), a = IdOf("ancestorId", ancestorId), t = IdOf("itemId", itemId), o = IdOf("organizationId", organizationId), i = IdOf("archiveId", archiveId)
        Return Rows(Store.Archives).Where(Function(r) Hits(s, r.Site_ID) AndAlso Hits(a, r.AncestorID) AndAlso Hits(t, r.ItemID) AndAlso
            Hits(o, r.AncestorID) AndAlso Hits(i, r.ID) AndAlso (rowType = 0 OrElse r.RowType = CStr(rowType))).ToArray()
    End Function

    Public Function ReadGroups(siteId As String, deleted As Byte?) As Group() Implements Read.ReadGroups
        Dim s = IdOf("siteId", siteId)
        Return Rows(Store.Groups).Where(Function(r) Hits(s, r.Site_ID) AndAlso Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadPhases(siteId As String) As Phase() Implements Read.ReadPhases
        Dim s = IdOf("siteId", siteId)
        Return Rows(Store.Phases).Where(Function(r) Hits(s, r.Site_ID)).ToArray()
    End Function

    Public Function ReadStatuses(siteId As String) As Status() Implements Read.ReadStatuses
        Dim s = IdOf("siteId", siteId)
        Return Rows(Store.Statuses).Where(Function(r) Hits(s, r.Site_ID)).ToArray()
    End Function

    Public Function ReadColors(siteId As String) As Color() Implements Read.ReadColors
        Dim s = IdOf("siteId", siteId)
        Return Rows(Store.Colors).Where(Function(r) Hits(s, r.Site_ID)).ToArray()
    End Function

    Public Function ReadComments(ancestorId As String) As Comment() Implements Read.ReadComments
        Return AttachedTo(Store.Comments, "ancestorId", ancestorId)
    End Function

    Public Function ReadRelatedLinks(ancestorId As String, deleted As Byte?) As RelatedLink() Implements Read.ReadRelatedLinks
        Return AttachedTo(Store.RelatedLinks, "ancestorId", ancestorId).Where(Function(r) Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Public Function ReadPermissions(rowId As String, childType As Byte?) As Permission() Implements Read.ReadPermissions
        Dim i = IdOf("rowId", rowId)
        Return Rows(Store.Permissions).Where(Function(r) Hits(i, r.RowID) AndAlso (childType Is Nothing OrElse r.ChildType.Equals(CInt(childType.Value)))).ToArray()
    End Function

    Public Function ReadProjectScope(projectId As String, deleted As Byte?) As ListItem() Implements Read.ReadProjectScope
        Return ItemsOf(Store.ProjectScope, "projectId", projectId, deleted)
    End Function

    Public Function ReadSupervisoryScope(individualId As String, deleted As Byte?) As ListItem() Implements Read.ReadSupervisoryScope
        Return ItemsOf(Store.SupervisoryScope, "individualId", individualId, deleted)
    End Function

    Public Function ReadEvaluationCriteria(projectId As String, deleted As Byte?) As ListItem() Implements Read.ReadEvaluationCriteria
        Return ItemsOf(Store.EvaluationCriteria, "projectId", projectId, deleted)
    End Function

    Public Function ReadAccountability(individualId As String, deleted As Byte?) As ListItem() Implements Read.ReadAccountability
        Return ItemsOf(Store.Accountability, "individualId", individualId, deleted)
    End Function

    Public Function ReadStatistics() As ReadStatisticsResult() Implements Read.ReadStatistics
        Dim r As New ReadStatisticsResult()
        Dim stamps As New List(Of Stamp)
        Dim today = Date.Today, month = Date.Now.AddDays(-30)
        Count(stamps, Rows(Store.Sites).Select(Function(x) New Stamp(x.created, x.createdBy, x.updated, x.updatedBy)), today, month, r.Sites, r.SitesNewToday, r.SitesNew30, r.SitesUpdatedToday, r.SitesUpdated30)
        Count(stamps, Rows(Store.Organizations).Select(Function(x) New Stamp(x.created, x.createdBy, x.updated, x.updatedBy)), today, month, r.Organizations, r.OrganizationsNewToday, r.OrganizationsNew30, r.OrganizationsUpdatedToday, r.OrganizationsUpdated30)
        Count(stamps, Rows(Store.Dialogs).Select(Function(x) New Stamp(x.Created, x.CreatedBy, x.Updated, x.UpdatedBy)), today, month, r.Dialogs, r.DialogsNewToday, r.DialogsNew30, r.DialogsUpdatedToday, r.DialogsUpdated30)
        Count(stamps, Rows(Store.Individuals).Select(Function(x) New Stamp(x.Created, x.CreatedBy, x.Updated, x.UpdatedBy)), today, month, r.Individuals, r.IndividualsNewToday, r.IndividualsNew30, r.IndividualsUpdatedToday, r.IndividualsUpdated30)
        Count(stamps, Rows(Store.Projects).Select(Function(x) New Stamp(x.Created, x.CreatedBy, x.Updated, x.UpdatedBy)), today, month, r.Projects, r.ProjectsNewToday, r.ProjectsNew30, r.ProjectsUpdatedToday, r.ProjectsUpdated30)
        Count(stamps, Rows(Store.Metrics).Select(Function(x) New Stamp(x.Created, x.CreatedBy, x.Updated, x.UpdatedBy)), today, month, r.Metrics, r.MetricsNewToday, r.MetricsNew30, r.MetricsUpdatedToday, r.MetricsUpdated30)
        Count(stamps, Rows(Store.Tasks).Select(Function(x) New Stamp(x.Created, x.CreatedBy, x.Updated, x.UpdatedBy)), today, month, r.Tasks, r.TasksNewToday, r.TasksNew30, r.TasksUpdatedToday, r.TasksUpdated30)
        r.UsersToday = UsersSince(stamps, today)
        r.Users30 = UsersSince(stamps, month)
        Return {r}
    End Function

    ''' <summary>When a record was created and updated, and by whom.</summary>
    Private Structure Stamp
        Public Created As Date?, CreatedBy As Guid?, Updated As Date?, UpdatedBy As Guid?
        Public Sub New(created As Date?, createdBy As Guid?, updated As Date?, updatedBy As Guid?)
            Me.Created = created : Me.CreatedBy = createdBy : Me.Updated = updated : Me.UpdatedBy = updatedBy
        End Sub
    End Structure

    Private Shared Sub Count(all As List(Of Stamp), kind As IEnumerable(Of Stamp), today As Date, month As Date, ByRef total As Integer?, ByRef newToday As Integer?, ByRef new30 As Integer?, ByRef updatedToday As Integer?, ByRef updated30 As Integer?)
        Dim stamps = kind.ToArray()
        all.AddRange(stamps)
        total = stamps.Length
        newToday = stamps.Count(Function(x) Since(x.Created, today))
        new30 = stamps.Count(Function(x) Since(x.Created, month))
        updatedToday = stamps.Count(Function(x) Since(x.Updated, today))
        updated30 = stamps.Count(Function(x) Since(x.Updated, month))
    End Sub

    Private Shared Function UsersSince(stamps As List(Of Stamp), start As Date) As Integer
        Dim creators = stamps.Where(Function(x) Since(x.Created, start) AndAlso x.CreatedBy IsNot Nothing).Select(Function(x) x.CreatedBy.Value)
        Dim updaters = stamps.Where(Function(x) Since(x.Updated, start) AndAlso x.UpdatedBy IsNot Nothing).Select(Function(x) x.UpdatedBy.Value)
        Return creators.Union(updaters).Count()
    End Function

    Private Function TeamOf(name As String, value As String) As TeamMember()
        Dim t = IdOf(name, value)
        Return Rows(Store.TeamMembers).Where(Function(r) Hits(t, r.Task_ID)).ToArray()
    End Function

    Private Shared Function ItemsOf(list As ListItem(), name As String, value As String, deleted As Byte?) As ListItem()
        Dim a = IdOf(name, value)
        Return Rows(list).Where(Function(r) Hits(a, r.AncestorID) AndAlso Kept(deleted, r.Deleted OrElse r.DeletedByRef)).ToArray()
    End Function

    Private Shared Function AttachedTo(Of T)(lists As Attached(Of T)(), name As String, value As String) As T()
        Dim a = IdOf(name, value)
        Return Rows(lists).Where(Function(x) Hits(a, x.OwnerID)).SelectMany(Function(x) Rows(x.Items)).ToArray()
    End Function

    ''' <summary>The Guid that an id argument narrows to, or Nothing where it does not narrow.</summary>
    Private Shared Function IdOf(name As String, value As String) As Guid?
        If String.IsNullOrEmpty(value) Then Return Nothing
        Dim id As Guid
        If Not Guid.TryParse(value, id) Then Throw New FaultException(String.Format("{0} is not a Guid: '{1}'", name, value))
        Return id
    End Function

    Private Shared Function Hits(id As Guid?, value As Guid?) As Boolean
        Return id Is Nothing OrElse id.Equals(value)
    End Function

    Private Shared Function Hits(id As Guid?, value As String) As Boolean
        Dim parsed As Guid
        Return id Is Nothing OrElse (Guid.TryParse(value, parsed) AndAlso parsed = id.Value)
    End Function

    ''' <summary>Whether a date is known and not before since.</summary>
    Private Shared Function Since(value As Date?, start As Date) As Boolean
        Return value IsNot Nothing AndAlso value.Value >= start
    End Function

    ''' <summary>Whether a date lies from start to end inclusive, a Nothing bound being open.</summary>
    Private Shared Function Between(value As Date?, start As Date?, [end] As Date?) As Boolean
        Return (start Is Nothing OrElse Since(value, start.Value)) AndAlso ([end] Is Nothing OrElse (value IsNot Nothing AndAlso value.Value <= [end].Value))
    End Function

    Private Shared Function Kept(deleted As Byte?, isDeleted As Boolean) As Boolean
        Return deleted Is Nothing OrElse (deleted.Value <> 0) = isDeleted
    End Function

    Private Shared Function Rows(Of T)(list As T()) As T()
        Return If(list, New T() {})
    End Function
End Class

''' <summary>
''' Hands each FaultException to the caller as the fault that it describes. Mono's dispatcher sends
''' any fault without a FaultContract as an internal error, hiding its reason.
''' </summary>
Public NotInheritable Class FaultsAsSent
    Implements IServiceBehavior, IErrorHandler

    Private Sub ApplyDispatchBehavior(description As ServiceDescription, host As ServiceHostBase) Implements IServiceBehavior.ApplyDispatchBehavior
        For Each dispatcher As ChannelDispatcher In host.ChannelDispatchers
            dispatcher.ErrorHandlers.Add(Me)
        Next
    End Sub

    Private Sub ProvideFault([error] As Exception, version As MessageVersion, ByRef fault As Message) Implements IErrorHandler.ProvideFault
        ' Mono's FaultException(reason) has an empty code, which no message can carry: it is the sender's fault.
        Dim known = TryCast([error], FaultException)
        If known IsNot Nothing Then fault = Message.CreateMessage(version, MessageFault.CreateFault(FaultCode.CreateSenderFaultCode(Nothing), known.Reason), known.Action)
    End Sub

    Private Function HandleError([error] As Exception) As Boolean Implements IErrorHandler.HandleError
        Return False
    End Function

    Private Sub AddBindingParameters(description As ServiceDescription, host As ServiceHostBase, endpoints As ObjectModel.Collection(Of ServiceEndpoint), parameters As BindingParameterCollection) Implements IServiceBehavior.AddBindingParameters
    End Sub

    Private Sub Validate(description As ServiceDescription, host As ServiceHostBase) Implements IServiceBehavior.Validate
    End Sub
End Class
