''' <summary>
''' Each read through a ReadClient made from code, answered by the Read service stand-in hosted in
''' the test. Records are numbered: G(n) is the Guid whose first four bytes hold n.
''' </summary>
Public Class ReadTests
    Implements IClassFixture(Of StandIn)

    ''' <summary>
    ''' xUnit's IClassFixture builds one StandIn for the whole class and passes that same instance
    ''' to every test's constructor.
    ''' </summary>
    Private ReadOnly Service As StandIn

    Public Sub New(service As StandIn)
        Me.Service = service
    End Sub

    ''' <summary>
    ''' New Guid(Int32, Int16, Int16, Byte()) stores n in the first four bytes and zeros in the
    ''' other twelve, so G(21) and G(22) differ only there, and their ToString forms can be sent as
    ''' id arguments.
    ''' </summary>
    Private Shared Function G(n As Integer) As Guid
        Return New Guid(n, 0, 0, New Byte(7) {})
    End Function

    ''' <summary>
    ''' Maps each row to the n of its G(n) id by reading back the Guid's first four bytes with
    ''' BitConverter (on a little-endian machine this gives n). It then sorts ascending, so
    ''' assertions do not depend on the order in which rows return. The selector must yield a Guid;
    ''' archives, whose IDs are strings, are parsed with New Guid first.
    ''' </summary>
    Private Shared Function Numbers(Of T)(rows As T(), id As Func(Of T, Object)) As Integer()
        Return rows.Select(Function(r) BitConverter.ToInt32(CType(id(r), Guid).ToByteArray(), 0)).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' Builds in memory a Store of the kind that Store.Load reads from a data file, with every one
    ''' of its arrays filled.
    ''' </summary>
    Public Shared Function Records() As ReadService.Store
        ' Read once so that every relative date below shares one base; the service compares stamps
        ' with its own Date.Today and with a bound thirty days before Date.Now.
        Dim today = Date.Today
        ' Each record sets up a case that a test checks. Site 2 and several rows are deleted
        ' outright, while organization 13, individual 33 and indicator 53 are deleted only by
        ' reference. Fields such as Task_ID and AncestorID point at the numbers of other records.
        ' Only the projects and task 101 carry created and updated stamps, placed relative to
        ' today so the statistics test holds on any day.
        Return New ReadService.Store With {
            .Sites = {New Site With {.id = G(1), .name = "North"}, New Site With {.id = G(2), .name = "South", .deleted = True}},
            .Organizations = {New Organization With {.id = G(11), .siteId = G(1), .rowType = 1},
                              New Organization With {.id = G(12), .siteId = G(1), .rowType = 2},
                              New Organization With {.id = G(13), .siteId = G(2), .rowType = 1, .deletedByRef = True}},
            .Projects = {New Project With {.ID = G(21), .Site_ID = G(1), .Organization_ID = G(11), .Created = today, .CreatedBy = G(901)},
                         New Project With {.ID = G(22), .Site_ID = G(1), .Organization_ID = G(12), .Deleted = True, .Created = today.AddDays(-10), .CreatedBy = G(902), .Updated = today, .UpdatedBy = G(903)}},
            .Individuals = {New Individual With {.ID = G(31), .Site_ID = G(1), .PrimaryOrganizationID = G(11)},
                            New Individual With {.ID = G(32), .Site_ID = G(1), .PrimaryOrganizationID = G(12)},
                            New Individual With {.ID = G(33), .Site_ID = G(2), .PrimaryOrganizationID = G(13), .DeletedByRef = True}},
            .Administrators = {G(31), G(33)},
            .BasicRoles = {New BasicRole With {.ID = G(41), .Individual_ID = G(31)}, New BasicRole With {.ID = G(42), .Individual_ID = G(32)},
                           New BasicRole With {.ID = G(43), .Individual_ID = G(31), .Deleted = True}},
            .PerformanceIndicators = {New PerformanceIndicator With {.ID = G(51), .BasicRole_ID = G(41)}, New PerformanceIndicator With {.ID = G(52), .BasicRole_ID = G(42)},
                                      New PerformanceIndicator With {.ID = G(53), .BasicRole_ID = G(43), .DeletedByRef = True}},
            .Metrics = {New Metric With {.ID = G(61), .AncestorID = G(21)}, New Metric With {.ID = G(62), .AncestorID = G(31)}},
            .MetricData = {New MetricData With {.ID = G(71), .Metric_ID = G(61), .Date = New Date(2026, 1, 10), .Archive_ID = G(151)},
                           New MetricData With {.ID = G(72), .Metric_ID = G(61), .Date = New Date(2026, 2, 10)},
                           New MetricData With {.ID = G(73), .Metric_ID = G(61), .Date = New Date(2026, 3, 10), .Deleted = True},
                           New MetricData With {.ID = G(74), .Metric_ID = G(62), .Date = New Date(2026, 2, 10)}},
            .MetricOwners = {New MetricOwner With {.ID = G(81), .Metric_ID = G(61)}, New MetricOwner With {.ID = G(82), .Metric_ID = G(62)}},
            .Dialogs = {New Dialog With {.ID = G(91), .AncestorID = G(21)}, New Dialog With {.ID = G(92), .AncestorID = G(21), .Deleted = True},
                        New Dialog With {.ID = G(93), .AncestorID = G(31)}},
            .BasicRoleDialogs = {New BasicRoleDialog With {.BasicRole_ID = G(41), .Dialog_ID = G(91)}, New BasicRoleDialog With {.BasicRole_ID = G(41), .Dialog_ID = G(92)},
                                 New BasicRoleDialog With {.BasicRole_ID = G(42), .Dialog_ID = G(91)}},
            .Tasks = {New WSDemo1.ReadCows.Task With {.ID = G(101), .Site_ID = G(1), .AncestorID = G(21), .Created = today.AddDays(-60), .Updated = today.AddDays(-10), .UpdatedBy = G(904)},
                      New WSDemo1.ReadCows.Task With {.ID = G(102), .Site_ID = G(1), .AncestorID = G(21), .Deleted = True},
                      New WSDemo1.ReadCows.Task With {.ID = G(103), .Site_ID = G(2), .AncestorID = G(22)}},
            .TeamMembers = {New TeamMember With {.ID = G(111), .Task_ID = G(21)}, New TeamMember With {.ID = G(112), .Task_ID = G(21)},
                            New TeamMember With {.ID = G(113), .Task_ID = G(101)}},
            .Archives = {New Archive With {.ID = G(151).ToString(), .Site_ID = G(1).ToString(), .AncestorID = G(11).ToString(), .ItemID = G(21).ToString(), .RowType = "1"},
                         New Archive With {.ID = G(152).ToString(), .Site_ID = G(1).ToString(), .AncestorID = G(12).ToString(), .ItemID = G(61).ToString(), .RowType = "2"}},
            .Groups = {New Group With {.ID = G(121), .Site_ID = G(1)}, New Group With {.ID = G(122), .Site_ID = G(2)}, New Group With {.ID = G(123), .Site_ID = G(1), .Deleted = True}},
            .Phases = {New Phase With {.ID = 1, .Site_ID = G(1)}, New Phase With {.ID = 2, .Site_ID = G(2)}},
            .Statuses = {New Status With {.ID = 1, .Site_ID = G(1)}, New Status With {.ID = 2, .Site_ID = G(2)}},
            .Colors = {New Color With {.ID = 1, .Site_ID = G(1)}, New Color With {.ID = 2, .Site_ID = G(2)}},
            .Comments = {New ReadService.Attached(Of Comment) With {.OwnerID = G(21), .Items = {New Comment With {.ID = G(131)}, New Comment With {.ID = G(132)}}},
                         New ReadService.Attached(Of Comment) With {.OwnerID = G(101), .Items = {New Comment With {.ID = G(133)}}}},
            .RelatedLinks = {New ReadService.Attached(Of RelatedLink) With {.OwnerID = G(21), .Items = {New RelatedLink With {.ID = G(141)}, New RelatedLink With {.ID = G(142), .Deleted = True}}}},
            .Permissions = {New Permission With {.ID = G(161), .RowID = G(21), .ChildType = 1}, New Permission With {.ID = G(162), .RowID = G(21), .ChildType = 2},
                            New Permission With {.ID = G(163), .RowID = G(11), .ChildType = 1}},
            .ProjectScope = {New ListItem With {.ID = G(171), .AncestorID = G(21)}, New ListItem With {.ID = G(172), .AncestorID = G(22)}},
            .EvaluationCriteria = {New ListItem With {.ID = G(173), .AncestorID = G(21)}},
            .SupervisoryScope = {New ListItem With {.ID = G(174), .AncestorID = G(31)}},
            .Accountability = {New ListItem With {.ID = G(175), .AncestorID = G(31)}, New ListItem With {.ID = G(176), .AncestorID = G(31), .DeletedByRef = True}}}
    End Function

    <Fact>
    Public Sub AClientFromConfigurationTakesTheEndpointOfTheContract()
        ' Not closed: under Mono, closing a client that never opened connects to its address first.
        Assert.Equal("net.tcp://localhost:8733/Read", New ReadClient().Endpoint.Address.Uri.ToString())
        ' A named endpoint configuration resolves to the same address as the parameterless
        ' constructor.
        Assert.Equal("net.tcp://localhost:8733/Read", New ReadClient("ReadService").Endpoint.Address.Uri.ToString())
        Using client As New ReadClient("ReadService", Service.Address)
            Assert.Equal({1, 2}, Numbers(client.ReadSites(Nothing, Nothing), Function(r) r.id))
        End Using
    End Sub

    <Fact>
    Public Sub ReadSitesNarrowsByIdAndDeleted()
        Using client = Service.Client()
            ' Nothing for both arguments narrows nothing: both sites return, deleted site 2
            ' included.
            Assert.Equal({1, 2}, Numbers(client.ReadSites(Nothing, Nothing), Function(r) r.id))
            ' IdOf treats an empty id like Nothing, while deleted 0 keeps only rows that are not
            ' deleted, so site 2 drops out.
            Assert.Equal({1}, Numbers(client.ReadSites("", 0), Function(r) r.id))
            ' Any non-zero deleted value keeps only the deleted rows.
            Assert.Equal({2}, Numbers(client.ReadSites(Nothing, 1), Function(r) r.id))
            ' With deleted Nothing, an id narrows even to a deleted row.
            Assert.Equal({2}, Numbers(client.ReadSites(G(2).ToString(), Nothing), Function(r) r.id))
            ' A well-formed Guid that matches no row yields an empty array, not a fault.
            Assert.Empty(client.ReadSites(G(3).ToString(), Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub AMalformedIdReachesTheCallerAsAFaultThatNamesIt()
        Using client = Service.Client()
            ' IdOf rejects the siteId before any row is read, and FaultsAsSent sends its reason as
            ' a sender fault. Assert.Throws demands exactly FaultException, not a derived type.
            Dim fault = Assert.Throws(Of FaultException)(Function() client.ReadProjects(Nothing, "not-a-guid", Nothing, Nothing))
            ' The fault's reason starts with the argument's name, and the client's exception
            ' exposes that reason as its Message.
            Assert.Contains("siteId", fault.Message)
            ' The same client still answers after the fault, so the fault has not left it
            ' unusable.
            Assert.Equal({1, 2}, Numbers(client.ReadSites(Nothing, Nothing), Function(r) r.id))
        End Using
    End Sub

    <Fact>
    Public Sub ReadOrganizationsLeavesOutTheKindsNotIncluded()
        Using client = Service.Client()
            ' When includeOrgs and includeDepts are Nothing they default to True, so site 1 gives
            ' both its rowType 1 organization 11 and its rowType 2 organization 12.
            Assert.Equal({11, 12}, Numbers(client.ReadOrganizations(Nothing, G(1).ToString(), Nothing, Nothing, Nothing), Function(r) r.id))
            ' includeOrgs False drops the rowType 1 rows, which leaves 12.
            Assert.Equal({12}, Numbers(client.ReadOrganizations(Nothing, G(1).ToString(), False, True, Nothing), Function(r) r.id))
            ' Across all sites, with rowType 2 left out and deleted 0: 13 has rowType 1 but counts
            ' as deleted because deletedByRef is set.
            Assert.Equal({11}, Numbers(client.ReadOrganizations(Nothing, Nothing, True, False, 0), Function(r) r.id))
            ' deletedByRef alone makes 13 a deleted row.
            Assert.Equal({13}, Numbers(client.ReadOrganizations(Nothing, Nothing, Nothing, Nothing, 1), Function(r) r.id))
        End Using
    End Sub

    <Fact>
    Public Sub ReadProjectsIndividualsAndAdministratorsNarrowBySiteAndOrganization()
        Using client = Service.Client()
            ' Project 22 is also in site 1, but it sits under organization 12.
            Assert.Equal({21}, Numbers(client.ReadProjects(Nothing, G(1).ToString(), G(11).ToString(), Nothing), Function(r) r.ID))
            ' Deleted project 22 drops out.
            Assert.Equal({21}, Numbers(client.ReadProjects(Nothing, Nothing, Nothing, 0), Function(r) r.ID))
            ' orgId is matched against each individual's PrimaryOrganizationID.
            Assert.Equal({32}, Numbers(client.ReadIndividuals(Nothing, Nothing, G(12).ToString(), Nothing), Function(r) r.ID))
            ' Individual 33 is deleted only by reference, yet it still drops out.
            Assert.Equal({31, 32}, Numbers(client.ReadIndividuals(Nothing, Nothing, Nothing, 0), Function(r) r.ID))
            ' Administrators lists 31 and 33, and 33 is in site 2.
            Assert.Equal({31}, Numbers(client.ReadAdministrators(G(1).ToString()), Function(r) r.ID))
            ' ReadAdministrators has no deleted argument, so it returns 33 even though 33 is
            ' deleted by reference; 32 is not listed.
            Assert.Equal({31, 33}, Numbers(client.ReadAdministrators(Nothing), Function(r) r.ID))
        End Using
    End Sub

    <Fact>
    Public Sub ReadBasicRoleAndPerformanceIndicatorsGoThroughTheIndividualsRoles()
        Using client = Service.Client()
            ' Individual 31 has roles 41 and 43, and 43 is deleted.
            Assert.Equal({41}, Numbers(client.ReadBasicRole(G(31).ToString(), 0), Function(r) r.ID))
            ' The individual's roles are gathered without regard to deletion, so indicator 53 of
            ' deleted role 43 comes back alongside 51.
            Assert.Equal({51, 53}, Numbers(client.ReadPerformanceIndicators(G(31).ToString(), Nothing, Nothing), Function(r) r.ID))
            ' Without an individual, only the basicRoleId narrows.
            Assert.Equal({52}, Numbers(client.ReadPerformanceIndicators(Nothing, G(42).ToString(), Nothing), Function(r) r.ID))
            ' Indicator 53 is deleted by reference, so it drops out with deleted 0.
            Assert.Equal({51}, Numbers(client.ReadPerformanceIndicators(G(31).ToString(), Nothing, 0), Function(r) r.ID))
        End Using
    End Sub

    <Fact>
    Public Sub ReadMetricsDataAndOwnersNarrowByMetricArchiveAndDates()
        Using client = Service.Client()
            ' Metric 62 stands under individual 31, while 61 stands under project 21.
            Assert.Equal({62}, Numbers(client.ReadMetrics(G(31).ToString(), Nothing), Function(r) r.ID))
            ' The end bound is inclusive and equals the date of reading 72, so 71 and 72 pass; 73
            ' lies later and is deleted as well.
            Assert.Equal({71, 72}, Numbers(client.ReadMetricData(G(61).ToString(), Nothing, Nothing, New Date(2026, 2, 10), 0), Function(r) r.ID))
            ' An inclusive start at 72's date keeps 74, which shares that date, and 73, whose
            ' deletion is ignored with deleted Nothing; 71 is earlier.
            Assert.Equal({72, 73, 74}, Numbers(client.ReadMetricData(Nothing, Nothing, New Date(2026, 2, 10), Nothing, Nothing), Function(r) r.ID))
            ' Only reading 71 carries an Archive_ID, and rows without one never match a given
            ' archive.
            Assert.Equal({71}, Numbers(client.ReadMetricData(Nothing, G(151).ToString(), Nothing, Nothing, Nothing), Function(r) r.ID))
            ' The archive argument must parse but matches no owner field. Owner 82 of metric 62
            ' therefore returns, even though archive 151 is tied to a reading of metric 61.
            Assert.Equal({82}, Numbers(client.ReadMetricOwners(G(62).ToString(), G(151).ToString()), Function(r) r.ID))
        End Using
    End Sub

    <Fact>
    Public Sub ReadDialogsAndBasicRoleDialogsFollowTheDialogsDeletion()
        Using client = Service.Client()
            ' Dialog 92 is deleted, but deleted Nothing keeps it.
            Assert.Equal({91, 92}, Numbers(client.ReadDialogs(G(21).ToString(), Nothing), Function(r) r.ID))
            ' Role 41 links to dialogs 91 and 92. A link's deletion is judged by its dialog's
            ' flags, and dialog 92 is deleted.
            Assert.Equal({91}, Numbers(client.ReadBasicRoleDialogs(G(41).ToString(), Nothing, 0), Function(r) r.Dialog_ID))
            Assert.Equal({92}, Numbers(client.ReadBasicRoleDialogs(G(41).ToString(), Nothing, 1), Function(r) r.Dialog_ID))
            ' Records gives these link rows no ID, so they are numbered by BasicRole_ID.
            Assert.Equal({41, 42}, Numbers(client.ReadBasicRoleDialogs(Nothing, G(91).ToString(), Nothing), Function(r) r.BasicRole_ID))
        End Using
    End Sub

    <Fact>
    Public Sub ReadTasksTeamMembersAndPeopleResponsibleNarrowByTheirProjectOrTask()
        Using client = Service.Client()
            ' Tasks 101 and 102 both match site 1 and project 21, but 102 is deleted.
            Assert.Equal({101}, Numbers(client.ReadTasks(G(1).ToString(), G(21).ToString(), Nothing, 0), Function(r) r.ID))
            ' A task id alone narrows to task 103, even though it sits in site 2.
            Assert.Equal({103}, Numbers(client.ReadTasks(Nothing, Nothing, G(103).ToString(), Nothing), Function(r) r.ID))
            ' TeamOf compares the projectId with each member's Task_ID, so members 111 and 112 are
            ' stored under project 21's ID.
            Assert.Equal({111, 112}, Numbers(client.ReadTeamMembers(G(21).ToString()), Function(r) r.ID))
            Assert.Equal({113}, Numbers(client.ReadPeopleResponsible(G(101).ToString()), Function(r) r.ID))
        End Using
    End Sub

    <Fact>
    Public Sub ReadArchivesNarrowsByOrganizationArchiveAndRowType()
        Using client = Service.Client()
            ' Archive IDs are strings, so they are parsed back to Guids for Numbers; the service
            ' likewise parses each stored string field before comparing it.
            Assert.Equal({151, 152}, Numbers(client.ReadArchives(G(1).ToString(), Nothing, Nothing, Nothing, Nothing, 0), Function(r) New Guid(r.ID)))
            ' organizationId is compared with AncestorID, which holds organization 12 for archive
            ' 152.
            Assert.Equal({152}, Numbers(client.ReadArchives(Nothing, Nothing, Nothing, G(12).ToString(), Nothing, 0), Function(r) New Guid(r.ID)))
            ' rowType 1 is matched as the string "1" against RowType.
            Assert.Equal({151}, Numbers(client.ReadArchives(Nothing, Nothing, G(21).ToString(), Nothing, G(151).ToString(), 1), Function(r) New Guid(r.ID)))
            ' Archive 151 has RowType "1", so rowType 2 leaves nothing; rowType 0 would not narrow
            ' at all.
            Assert.Empty(client.ReadArchives(Nothing, Nothing, Nothing, Nothing, G(151).ToString(), 2))
        End Using
    End Sub

    <Fact>
    Public Sub ReadGroupsPhasesStatusesAndColorsNarrowBySite()
        Using client = Service.Client()
            ' Group 122 is in site 2 and group 123 is deleted.
            Assert.Equal({121}, Numbers(client.ReadGroups(G(1).ToString(), 0), Function(r) r.ID))
            ' Phase, status and color IDs are plain integers, so their sequences are compared
            ' directly without Numbers.
            Assert.Equal({2}, client.ReadPhases(G(2).ToString()).Select(Function(r) r.ID))
            Assert.Equal({1}, client.ReadStatuses(G(1).ToString()).Select(Function(r) r.ID))
            Assert.Equal({2}, client.ReadColors(G(2).ToString()).Select(Function(r) r.ID))
        End Using
    End Sub

    <Fact>
    Public Sub ReadCommentsAndRelatedLinksAnswerTheRecordTheyBelongTo()
        Using client = Service.Client()
            ' Comments are found by the OwnerID of their list, and the items of every matching
            ' list are returned as one flat array.
            Assert.Equal({131, 132}, Numbers(client.ReadComments(G(21).ToString()), Function(r) r.ID))
            Assert.Equal({133}, Numbers(client.ReadComments(G(101).ToString()), Function(r) r.ID))
            ' Link 142 is deleted.
            Assert.Equal({141}, Numbers(client.ReadRelatedLinks(G(21).ToString(), 0), Function(r) r.ID))
            ' No related-links list is owned by task 101, so the read comes back empty rather than
            ' as a fault.
            Assert.Empty(client.ReadRelatedLinks(G(101).ToString(), Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub ReadPermissionsNarrowsByRowAndChildType()
        Using client = Service.Client()
            ' Permission 163 is on row 11.
            Assert.Equal({161, 162}, Numbers(client.ReadPermissions(G(21).ToString(), Nothing), Function(r) r.ID))
            ' childType 2 keeps only the permissions whose ChildType is 2.
            Assert.Equal({162}, Numbers(client.ReadPermissions(G(21).ToString(), 2), Function(r) r.ID))
        End Using
    End Sub

    <Fact>
    Public Sub TheFourListsAreReadEachFromItsOwn()
        Using client = Service.Client()
            ' Project 21 also has evaluation criterion 173, which ReadProjectScope does not
            ' return, because each read searches only its own array.
            Assert.Equal({171}, Numbers(client.ReadProjectScope(G(21).ToString(), Nothing), Function(r) r.ID))
            Assert.Equal({173}, Numbers(client.ReadEvaluationCriteria(G(21).ToString(), Nothing), Function(r) r.ID))
            Assert.Equal({174}, Numbers(client.ReadSupervisoryScope(G(31).ToString(), Nothing), Function(r) r.ID))
            ' Item 176 is deleted by reference, so deleted 1 keeps it alone.
            Assert.Equal({176}, Numbers(client.ReadAccountability(G(31).ToString(), 1), Function(r) r.ID))
        End Using
    End Sub

    <Fact>
    Public Sub ReadStatisticsCountsTotalsNewUpdatedAndUsers()
        Using client = Service.Client()
            ' ReadStatistics returns a single result row.
            Dim r = Assert.Single(client.ReadStatistics())
            ' Totals count every row, the deleted ones included.
            Assert.Equal(New Integer?() {2, 3, 3, 3, 2, 2, 3}, {r.Sites, r.Organizations, r.Dialogs, r.Individuals, r.Projects, r.Metrics, r.Tasks})
            ' Project 21 was created today and 22 ten days ago. Project 22 was updated today,
            ' which also falls within thirty days.
            Assert.Equal(New Integer?() {1, 2, 1, 1}, {r.ProjectsNewToday, r.ProjectsNew30, r.ProjectsUpdatedToday, r.ProjectsUpdated30})
            ' Task 101 was created sixty days ago, outside the window, and updated ten days ago.
            ' Tasks 102 and 103 carry no dates, so they are never counted.
            Assert.Equal(New Integer?() {0, 0, 0, 1}, {r.TasksNewToday, r.TasksNew30, r.TasksUpdatedToday, r.TasksUpdated30})
            ' Today gives creator 901 of project 21 and updater 903 of project 22. Thirty days
            ' adds 902, creator of project 22, and 904, updater of task 101; Union counts each
            ' user once.
            Assert.Equal(New Integer?() {2, 4}, {r.UsersToday, r.Users30})
        End Using
    End Sub
End Class
