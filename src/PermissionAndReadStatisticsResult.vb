' Defines two data contracts that carry a permission record and a block of counters in serialized
' form. They work with the data contract serializer and, through the Serializable attribute, with
' the classic formatters. Each class keeps its values in private backing fields behind public
' properties. Every data setter compares the incoming value with the stored one and, only when
' they differ, stores it and calls RaisePropertyChanged, which raises PropertyChanged for bound
' listeners. Elements on the wire that neither contract declares are kept in ExtensionData, so
' they survive a read-then-write round trip, and the DataMember Order values fix the element
' sequence that both sides must agree on.
Option Strict On
Option Explicit On



''' <summary>
''' Holds one permission record: two non-nullable Guid identifiers, nullable principal, site and
''' type values, and five Byte values. The contract name is pinned to Permission in a fixed XML
''' namespace, so renaming or moving the class leaves the wire format unchanged, while editing Name
''' or Namespace changes it and stops it matching the other side. DebuggerStepThrough makes the
''' debugger step over these accessors instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Permission", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Public Class Permission
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unknown-element store that the data contract serializer fills on read and writes back on
    ''' write; NonSerialized keeps it out of the formatter path, so a binary round trip drops
    ''' whatever it held.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets a formatter stream that lacks this field still deserialize, leaving the
    ''' field at its type's default; the same attribute on each field below gives each of them that
    ''' tolerance.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RowIDField As System.Guid
    
    ''' <summary>
    ''' Nullable so that an absent principal (Nothing) stays distinct from every Guid value;
    ''' Site_IDField works the same way, and ChildTypeField and RowTypeField use Nullable Integer to
    ''' tell an unset value from 0.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PrincipalIDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ChildTypeField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' A plain Byte with no Nullable wrapper is never Nothing: an unset value reads as 0 and is
    ''' still written out. ReadField, UpdateField, DeleteField and DelegateField share this
    ''' behaviour.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreateField As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ReadField As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdateField As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeleteField As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DelegateField As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RowTypeField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Browsable(False) hides this from property grids. Unlike the data properties, the setter
    ''' makes no equality check and raises no PropertyChanged; it keeps the reference it is handed,
    ''' so the caller and this instance hold the same ExtensionDataObject.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No Order is given, so the serializer puts ID and RowID ahead of every ordered member,
    ''' alphabetically between themselves (ID, then RowID); giving either an Order would move it on
    ''' the wire.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            ' Guid.Equals compares by value, so assigning an identical Guid held in another
            ' variable counts as no change: the field is left alone and no event fires. Every data
            ' setter in both classes uses this compare-then-notify shape.
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                ' Raised after the field is written, so a handler that reads ID back sees the new
                ' value. The literal must match the property name; renaming the property without
                ' updating the string leaves listeners waiting for a name that is never announced.
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property RowID() As System.Guid
        Get
            Return Me.RowIDField
        End Get
        Set
            If (Me.RowIDField.Equals(value) <> true) Then
                Me.RowIDField = value
                Me.RaisePropertyChanged("RowID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 2 is the first ordered member; Orders 0 and 1 are unused, which the serializer accepts
    ''' because only the relative order of the values matters.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property PrincipalID() As System.Nullable(Of System.Guid)
        Get
            Return Me.PrincipalIDField
        End Get
        Set
            ' Nullable(Of Guid).Equals treats two Nothing values as equal and Nothing against any
            ' Guid as different. Clearing a set PrincipalID, or setting a cleared one, therefore
            ' raises the event, while assigning Nothing over Nothing does not.
            If (Me.PrincipalIDField.Equals(value) <> true) Then
                Me.PrincipalIDField = value
                Me.RaisePropertyChanged("PrincipalID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Setting 0 when the stored value is Nothing counts as a change: Nothing.Equals(0) is False,
    ''' so the field becomes 0 and ChildType is announced.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property ChildType() As System.Nullable(Of Integer)
        Get
            Return Me.ChildTypeField
        End Get
        Set
            If (Me.ChildTypeField.Equals(value) <> true) Then
                Me.ChildTypeField = value
                Me.RaisePropertyChanged("ChildType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Create, Read, Update, Delete and Delegate take Orders 4 to 8 in declaration order. Because
    ''' they are Byte, an unset one is written as 0 rather than left out.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Create() As Byte
        Get
            Return Me.CreateField
        End Get
        Set
            ' Byte.Equals is a plain value compare. For example, setting 1 over a stored 1 does
            ' nothing, while setting 1 over a stored 0 stores 1 and raises Create.
            If (Me.CreateField.Equals(value) <> true) Then
                Me.CreateField = value
                Me.RaisePropertyChanged("Create")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Read() As Byte
        Get
            Return Me.ReadField
        End Get
        Set
            If (Me.ReadField.Equals(value) <> true) Then
                Me.ReadField = value
                Me.RaisePropertyChanged("Read")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Update is an ordinary property here, although Update is also a common method name elsewhere;
    ''' the event string uses the plain name.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Update() As Byte
        Get
            Return Me.UpdateField
        End Get
        Set
            If (Me.UpdateField.Equals(value) <> true) Then
                Me.UpdateField = value
                Me.RaisePropertyChanged("Update")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property Delete() As Byte
        Get
            Return Me.DeleteField
        End Get
        Set
            If (Me.DeleteField.Equals(value) <> true) Then
                Me.DeleteField = value
                Me.RaisePropertyChanged("Delete")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets escape the Delegate keyword so it can serve as a property name. The data member
    ''' name and the event string are the bare word Delegate, so listeners and the wire see no
    ''' brackets.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property [Delegate]() As Byte
        Get
            Return Me.DelegateField
        End Get
        Set
            If (Me.DelegateField.Equals(value) <> true) Then
                Me.DelegateField = value
                ' The string has no brackets; a listener filtering on the property name compares
                ' against Delegate.
                Me.RaisePropertyChanged("Delegate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 9 places the nullable site identifier after the five Byte values; Nothing here is
    ''' written as a nil element rather than omitted, because EmitDefaultValue is left at its
    ''' default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property Site_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Site_IDField
        End Get
        Set
            If (Me.Site_IDField.Equals(value) <> true) Then
                Me.Site_IDField = value
                Me.RaisePropertyChanged("Site_ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' RowType is the last member at Order 10; any member added after it needs a higher Order to
    ''' keep the existing sequence intact.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property RowType() As System.Nullable(Of Integer)
        Get
            Return Me.RowTypeField
        End Get
        Set
            If (Me.RowTypeField.Equals(value) <> true) Then
                Me.RowTypeField = value
                Me.RaisePropertyChanged("RowType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A field-like event: VB keeps the handler list, and RaiseEvent does nothing while the list is
    ''' empty, so setters may raise it before anyone subscribes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so a derived class can announce changes to its own properties through the same
    ''' event. Handlers run synchronously on the thread that called the setter, before the setter
    ''' returns, and an exception in a handler propagates out of that setter after the field has
    ''' already been changed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries 37 nullable counters in five groups: seven totals (Sites, Organizations, Dialogs,
''' Individuals, Projects, Metrics, Tasks), the same seven as NewToday plus UsersToday, as New30
''' plus Users30, as UpdatedToday, and as Updated30. Each counter is Nullable Integer, so a value
''' the sender left out stays Nothing instead of looking like 0. Readers must check HasValue,
''' because Value throws on Nothing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ReadStatisticsResult", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Public Class ReadStatisticsResult
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same role as in Permission: it holds unknown elements for the data contract serializer and
    ''' is skipped by the formatter path.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' Field declaration order has no effect on the wire; only the Order on each property's
    ''' DataMember does.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SitesField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OrganizationsField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DialogsField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IndividualsField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricsField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Begins the NewToday group; each group repeats the seven entities in the same sequence as the
    ''' totals.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SitesNewTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OrganizationsNewTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DialogsNewTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IndividualsNewTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsNewTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricsNewTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksNewTodayField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' UsersToday and Users30 close their New groups; the two Updated groups have no users
    ''' counterpart.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UsersTodayField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Begins the New30 group; as with the others, Nothing here means the value was not supplied,
    ''' not zero.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SitesNew30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OrganizationsNew30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DialogsNew30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IndividualsNew30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsNew30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricsNew30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksNew30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Users30Field As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Begins the UpdatedToday group.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SitesUpdatedTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OrganizationsUpdatedTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DialogsUpdatedTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IndividualsUpdatedTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsUpdatedTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricsUpdatedTodayField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksUpdatedTodayField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Begins the Updated30 group, which holds the last seven counters of the contract.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SitesUpdated30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OrganizationsUpdated30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DialogsUpdated30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IndividualsUpdated30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsUpdated30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricsUpdated30Field As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksUpdated30Field As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Behaves as in Permission: the setter stores the reference as given, with no equality check
    ''' and no PropertyChanged.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sites is the only member without an Order, so it is written first; Organizations through
    ''' TasksUpdated30 follow at Orders 1 to 36 with no gaps.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Sites() As System.Nullable(Of Integer)
        Get
            Return Me.SitesField
        End Get
        Set
            ' For example, with Nothing stored, assigning 5 finds Nothing.Equals(5) False, so
            ' Sites becomes 5 and Sites is raised. Assigning 5 again finds 5.Equals(5) True and
            ' does nothing, and assigning Nothing afterwards raises the event again.
            If (Me.SitesField.Equals(value) <> true) Then
                Me.SitesField = value
                Me.RaisePropertyChanged("Sites")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Orders 1 to 6 hold the remaining totals in the entity sequence that each later group
    ''' repeats.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
    Public Property Organizations() As System.Nullable(Of Integer)
        Get
            Return Me.OrganizationsField
        End Get
        Set
            If (Me.OrganizationsField.Equals(value) <> true) Then
                Me.OrganizationsField = value
                Me.RaisePropertyChanged("Organizations")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Dialogs() As System.Nullable(Of Integer)
        Get
            Return Me.DialogsField
        End Get
        Set
            If (Me.DialogsField.Equals(value) <> true) Then
                Me.DialogsField = value
                Me.RaisePropertyChanged("Dialogs")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Individuals() As System.Nullable(Of Integer)
        Get
            Return Me.IndividualsField
        End Get
        Set
            If (Me.IndividualsField.Equals(value) <> true) Then
                Me.IndividualsField = value
                Me.RaisePropertyChanged("Individuals")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Projects() As System.Nullable(Of Integer)
        Get
            Return Me.ProjectsField
        End Get
        Set
            If (Me.ProjectsField.Equals(value) <> true) Then
                Me.ProjectsField = value
                Me.RaisePropertyChanged("Projects")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Metrics() As System.Nullable(Of Integer)
        Get
            Return Me.MetricsField
        End Get
        Set
            If (Me.MetricsField.Equals(value) <> true) Then
                Me.MetricsField = value
                Me.RaisePropertyChanged("Metrics")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Tasks() As System.Nullable(Of Integer)
        Get
            Return Me.TasksField
        End Get
        Set
            If (Me.TasksField.Equals(value) <> true) Then
                Me.TasksField = value
                Me.RaisePropertyChanged("Tasks")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Orders 7 to 13 hold the seven NewToday counters.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property SitesNewToday() As System.Nullable(Of Integer)
        Get
            Return Me.SitesNewTodayField
        End Get
        Set
            If (Me.SitesNewTodayField.Equals(value) <> true) Then
                Me.SitesNewTodayField = value
                Me.RaisePropertyChanged("SitesNewToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property OrganizationsNewToday() As System.Nullable(Of Integer)
        Get
            Return Me.OrganizationsNewTodayField
        End Get
        Set
            If (Me.OrganizationsNewTodayField.Equals(value) <> true) Then
                Me.OrganizationsNewTodayField = value
                Me.RaisePropertyChanged("OrganizationsNewToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property DialogsNewToday() As System.Nullable(Of Integer)
        Get
            Return Me.DialogsNewTodayField
        End Get
        Set
            If (Me.DialogsNewTodayField.Equals(value) <> true) Then
                Me.DialogsNewTodayField = value
                Me.RaisePropertyChanged("DialogsNewToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property IndividualsNewToday() As System.Nullable(Of Integer)
        Get
            Return Me.IndividualsNewTodayField
        End Get
        Set
            If (Me.IndividualsNewTodayField.Equals(value) <> true) Then
                Me.IndividualsNewTodayField = value
                Me.RaisePropertyChanged("IndividualsNewToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property ProjectsNewToday() As System.Nullable(Of Integer)
        Get
            Return Me.ProjectsNewTodayField
        End Get
        Set
            If (Me.ProjectsNewTodayField.Equals(value) <> true) Then
                Me.ProjectsNewTodayField = value
                Me.RaisePropertyChanged("ProjectsNewToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property MetricsNewToday() As System.Nullable(Of Integer)
        Get
            Return Me.MetricsNewTodayField
        End Get
        Set
            If (Me.MetricsNewTodayField.Equals(value) <> true) Then
                Me.MetricsNewTodayField = value
                Me.RaisePropertyChanged("MetricsNewToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property TasksNewToday() As System.Nullable(Of Integer)
        Get
            Return Me.TasksNewTodayField
        End Get
        Set
            If (Me.TasksNewTodayField.Equals(value) <> true) Then
                Me.TasksNewTodayField = value
                Me.RaisePropertyChanged("TasksNewToday")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 14 sits between the NewToday and New30 groups; inserting a member before it would
    ''' require renumbering every later Order to keep both sides aligned.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property UsersToday() As System.Nullable(Of Integer)
        Get
            Return Me.UsersTodayField
        End Get
        Set
            If (Me.UsersTodayField.Equals(value) <> true) Then
                Me.UsersTodayField = value
                Me.RaisePropertyChanged("UsersToday")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Orders 15 to 21 hold the New30 counters, mirroring Orders 7 to 13.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
    Public Property SitesNew30() As System.Nullable(Of Integer)
        Get
            Return Me.SitesNew30Field
        End Get
        Set
            If (Me.SitesNew30Field.Equals(value) <> true) Then
                Me.SitesNew30Field = value
                Me.RaisePropertyChanged("SitesNew30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
    Public Property OrganizationsNew30() As System.Nullable(Of Integer)
        Get
            Return Me.OrganizationsNew30Field
        End Get
        Set
            If (Me.OrganizationsNew30Field.Equals(value) <> true) Then
                Me.OrganizationsNew30Field = value
                Me.RaisePropertyChanged("OrganizationsNew30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
    Public Property DialogsNew30() As System.Nullable(Of Integer)
        Get
            Return Me.DialogsNew30Field
        End Get
        Set
            If (Me.DialogsNew30Field.Equals(value) <> true) Then
                Me.DialogsNew30Field = value
                Me.RaisePropertyChanged("DialogsNew30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
    Public Property IndividualsNew30() As System.Nullable(Of Integer)
        Get
            Return Me.IndividualsNew30Field
        End Get
        Set
            If (Me.IndividualsNew30Field.Equals(value) <> true) Then
                Me.IndividualsNew30Field = value
                Me.RaisePropertyChanged("IndividualsNew30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
    Public Property ProjectsNew30() As System.Nullable(Of Integer)
        Get
            Return Me.ProjectsNew30Field
        End Get
        Set
            If (Me.ProjectsNew30Field.Equals(value) <> true) Then
                Me.ProjectsNew30Field = value
                Me.RaisePropertyChanged("ProjectsNew30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
    Public Property MetricsNew30() As System.Nullable(Of Integer)
        Get
            Return Me.MetricsNew30Field
        End Get
        Set
            If (Me.MetricsNew30Field.Equals(value) <> true) Then
                Me.MetricsNew30Field = value
                Me.RaisePropertyChanged("MetricsNew30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
    Public Property TasksNew30() As System.Nullable(Of Integer)
        Get
            Return Me.TasksNew30Field
        End Get
        Set
            If (Me.TasksNew30Field.Equals(value) <> true) Then
                Me.TasksNew30Field = value
                Me.RaisePropertyChanged("TasksNew30")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order 22 closes the New30 group, as UsersToday does at 14.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>  _
    Public Property Users30() As System.Nullable(Of Integer)
        Get
            Return Me.Users30Field
        End Get
        Set
            If (Me.Users30Field.Equals(value) <> true) Then
                Me.Users30Field = value
                Me.RaisePropertyChanged("Users30")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Orders 23 to 29 hold the UpdatedToday counters.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>  _
    Public Property SitesUpdatedToday() As System.Nullable(Of Integer)
        Get
            Return Me.SitesUpdatedTodayField
        End Get
        Set
            If (Me.SitesUpdatedTodayField.Equals(value) <> true) Then
                Me.SitesUpdatedTodayField = value
                Me.RaisePropertyChanged("SitesUpdatedToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>  _
    Public Property OrganizationsUpdatedToday() As System.Nullable(Of Integer)
        Get
            Return Me.OrganizationsUpdatedTodayField
        End Get
        Set
            If (Me.OrganizationsUpdatedTodayField.Equals(value) <> true) Then
                Me.OrganizationsUpdatedTodayField = value
                Me.RaisePropertyChanged("OrganizationsUpdatedToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>  _
    Public Property DialogsUpdatedToday() As System.Nullable(Of Integer)
        Get
            Return Me.DialogsUpdatedTodayField
        End Get
        Set
            If (Me.DialogsUpdatedTodayField.Equals(value) <> true) Then
                Me.DialogsUpdatedTodayField = value
                Me.RaisePropertyChanged("DialogsUpdatedToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>  _
    Public Property IndividualsUpdatedToday() As System.Nullable(Of Integer)
        Get
            Return Me.IndividualsUpdatedTodayField
        End Get
        Set
            If (Me.IndividualsUpdatedTodayField.Equals(value) <> true) Then
                Me.IndividualsUpdatedTodayField = value
                Me.RaisePropertyChanged("IndividualsUpdatedToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=27)>  _
    Public Property ProjectsUpdatedToday() As System.Nullable(Of Integer)
        Get
            Return Me.ProjectsUpdatedTodayField
        End Get
        Set
            If (Me.ProjectsUpdatedTodayField.Equals(value) <> true) Then
                Me.ProjectsUpdatedTodayField = value
                Me.RaisePropertyChanged("ProjectsUpdatedToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=28)>  _
    Public Property MetricsUpdatedToday() As System.Nullable(Of Integer)
        Get
            Return Me.MetricsUpdatedTodayField
        End Get
        Set
            If (Me.MetricsUpdatedTodayField.Equals(value) <> true) Then
                Me.MetricsUpdatedTodayField = value
                Me.RaisePropertyChanged("MetricsUpdatedToday")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=29)>  _
    Public Property TasksUpdatedToday() As System.Nullable(Of Integer)
        Get
            Return Me.TasksUpdatedTodayField
        End Get
        Set
            If (Me.TasksUpdatedTodayField.Equals(value) <> true) Then
                Me.TasksUpdatedTodayField = value
                Me.RaisePropertyChanged("TasksUpdatedToday")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Orders 30 to 36 hold the Updated30 counters.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=30)>  _
    Public Property SitesUpdated30() As System.Nullable(Of Integer)
        Get
            Return Me.SitesUpdated30Field
        End Get
        Set
            If (Me.SitesUpdated30Field.Equals(value) <> true) Then
                Me.SitesUpdated30Field = value
                Me.RaisePropertyChanged("SitesUpdated30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=31)>  _
    Public Property OrganizationsUpdated30() As System.Nullable(Of Integer)
        Get
            Return Me.OrganizationsUpdated30Field
        End Get
        Set
            If (Me.OrganizationsUpdated30Field.Equals(value) <> true) Then
                Me.OrganizationsUpdated30Field = value
                Me.RaisePropertyChanged("OrganizationsUpdated30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=32)>  _
    Public Property DialogsUpdated30() As System.Nullable(Of Integer)
        Get
            Return Me.DialogsUpdated30Field
        End Get
        Set
            If (Me.DialogsUpdated30Field.Equals(value) <> true) Then
                Me.DialogsUpdated30Field = value
                Me.RaisePropertyChanged("DialogsUpdated30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=33)>  _
    Public Property IndividualsUpdated30() As System.Nullable(Of Integer)
        Get
            Return Me.IndividualsUpdated30Field
        End Get
        Set
            If (Me.IndividualsUpdated30Field.Equals(value) <> true) Then
                Me.IndividualsUpdated30Field = value
                Me.RaisePropertyChanged("IndividualsUpdated30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=34)>  _
    Public Property ProjectsUpdated30() As System.Nullable(Of Integer)
        Get
            Return Me.ProjectsUpdated30Field
        End Get
        Set
            If (Me.ProjectsUpdated30Field.Equals(value) <> true) Then
                Me.ProjectsUpdated30Field = value
                Me.RaisePropertyChanged("ProjectsUpdated30")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=35)>  _
    Public Property MetricsUpdated30() As System.Nullable(Of Integer)
        Get
            Return Me.MetricsUpdated30Field
        End Get
        Set
            If (Me.MetricsUpdated30Field.Equals(value) <> true) Then
                Me.MetricsUpdated30Field = value
                Me.RaisePropertyChanged("MetricsUpdated30")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TasksUpdated30 has the highest Order in this contract; a counter appended after it must take
    ''' 37 or more.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=36)>  _
    Public Property TasksUpdated30() As System.Nullable(Of Integer)
        Get
            Return Me.TasksUpdated30Field
        End Get
        Set
            If (Me.TasksUpdated30Field.Equals(value) <> true) Then
                Me.TasksUpdated30Field = value
                Me.RaisePropertyChanged("TasksUpdated30")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same field-like event as in Permission; raising it with no subscribers is a no-op.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every counter setter sends its own name through this method, so a handler receives one
    ''' notification per changed counter, in the order the caller assigns them.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
