' Defines three serializable data contracts, Site, Binary and Organization, that carry records to
' and from a service and also act as change-notifying models for data binding. A Site holds scalar
' fields, two Binary image payloads and arrays of related records, Organization among them. An
' Organization holds its own scalars, two Binary values and arrays of child Organization and
' Project records, so the data forms a nested tree that a serializer walks from the Site downward.
' Each data property setter compares the incoming value with the stored one and, only on a
' difference, stores it and raises PropertyChanged through the class's RaisePropertyChanged
' helper. Any element a serializer reads but does not recognise is kept in ExtensionData so it can
' be written back out.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel



''' <summary>
''' The wire element is set by the data contract name and namespace, not by the class name, and Site
''' and Organization share one namespace. Renaming the class leaves the wire format intact, but
''' changing either attribute argument breaks compatibility with the other side. Serializable also
''' lets field-based formatters serialize the private fields directly, and the OptionalField and
''' NonSerialized markers below govern that path. DebuggerStepThrough makes the debugger step over
''' all of the class's code.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Site", [Namespace]:="http://col4.com/api/alpha/2")>  _
Public Class Site
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds elements that data contract deserialization could not match to a member. NonSerialized
    ''' keeps it out of the field-based path that Serializable enables, so only the data contract
    ''' path carries it through a round trip.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets a field-based formatter read an older stream that lacks this field
    ''' without failing. The field then keeps its type's default, here Guid.Empty. The same applies
    ''' to every field below that carries this marker.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private nameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private commentField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private deletedField As Boolean
    
    ''' <summary>
    ''' Nullable dates and Guids let a record mark a value as absent (Nothing), which a plain Date
    ''' or Guid cannot express.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private createdField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private createdByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private updatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private updatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private categoryField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private featureCopyLinkField As System.Nullable(Of Boolean)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private featureRollupField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Both image fields are Binary wrappers, not raw byte arrays. The payload is reached through
    ''' reportLogo.Bytes or logo.Bytes, and either wrapper can itself be Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private reportLogoField As WSDemo1.ReadCows.Binary
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private logoField As WSDemo1.ReadCows.Binary
    
    ''' <summary>
    ''' Each related-record array starts as Nothing, not empty, so code reading Organizations,
    ''' Projects or the other arrays must check for Nothing before iterating.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OrganizationsField() As WSDemo1.ReadCows.Organization
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsField() As WSDemo1.ReadCows.Project
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IndividualsField() As WSDemo1.ReadCows.Individual
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRolesField() As WSDemo1.ReadCows.BasicRole
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricsField() As WSDemo1.ReadCows.Metric
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PerformanceIndicatorsField() As WSDemo1.ReadCows.PerformanceIndicator
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DialogsField() As WSDemo1.ReadCows.Dialog
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ListItemsField() As WSDemo1.ReadCows.ListItem
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RelatedLinksField() As WSDemo1.ReadCows.RelatedLink
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CommentsField() As WSDemo1.ReadCows.Comment
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksField() As WSDemo1.ReadCows.Task
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StatusField() As WSDemo1.ReadCows.Status
    
    ''' <summary>
    ''' Phases carries the highest Order (25), so a new member given a larger Order is written after
    ''' it and leaves the position of every existing element unchanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PhasesField() As WSDemo1.ReadCows.Phase
    
    ''' <summary>
    ''' NonSerialized on the event applies to its backing delegate field. Subscribers are therefore
    ''' not pulled into a field-based serialization of the record, and none are present after
    ''' deserialization.
    ''' </summary>
    <Global.System.NonSerializedAttribute()>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The constructor adds nothing beyond Object's. Data contract deserialization creates
    ''' instances without running constructors, so any defaults placed here would not apply to
    ''' received objects.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The data contract serializer reads and writes this value itself, and the setter raises no
    ''' PropertyChanged. Code that replaces or clears it drops any unknown elements that would
    ''' otherwise be sent back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' id and name have no Order, so they are written before every ordered member, in alphabetical
    ''' order (id, then name). The element name is the property name, so renaming a property changes
    ''' the wire format.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property id() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            ' Guid.Equals compares by value, so assigning the same identifier again stores nothing
            ' and raises no event.
            If (Me.idField.Equals(value) <> true) Then
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' ReferenceEquals compares string identity, not text. Assigning an equal string held
            ' in a different instance still stores it and raises PropertyChanged, while assigning
            ' the very same instance does nothing. Handlers can therefore receive notifications
            ' where the text did not change.
            If (Object.ReferenceEquals(Me.nameField, value) <> true) Then
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Order values fix the sequence of the ordered members on the wire. comment at 2 follows the
    ''' unordered id and name, then deleted at 3, and so on up to Phases at 25. Only the relative
    ''' size of the numbers matters.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property comment() As String
        Get
            Return Me.commentField
        End Get
        Set
            If (Object.ReferenceEquals(Me.commentField, value) <> true) Then
                Me.commentField = value
                Me.RaisePropertyChanged("comment")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            ' deleted is a plain Boolean, so a record received without it reads as False, not as
            ' unknown.
            If (Me.deletedField.Equals(value) <> true) Then
                Me.deletedField = value
                Me.RaisePropertyChanged("deleted")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property created() As System.Nullable(Of Date)
        Get
            Return Me.createdField
        End Get
        Set
            ' Nullable(Of Date).Equals returns True when both sides are Nothing or both hold the
            ' same date, and False when only one side has a value. For example, changing created
            ' from Nothing to a date raises the event, but setting that same date again does not.
            If (Me.createdField.Equals(value) <> true) Then
                Me.createdField = value
                Me.RaisePropertyChanged("created")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property createdBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.createdByField
        End Get
        Set
            If (Me.createdByField.Equals(value) <> true) Then
                Me.createdByField = value
                Me.RaisePropertyChanged("createdBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property updated() As System.Nullable(Of Date)
        Get
            Return Me.updatedField
        End Get
        Set
            If (Me.updatedField.Equals(value) <> true) Then
                Me.updatedField = value
                Me.RaisePropertyChanged("updated")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property updatedBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.updatedByField
        End Get
        Set
            If (Me.updatedByField.Equals(value) <> true) Then
                Me.updatedByField = value
                Me.RaisePropertyChanged("updatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            If (Object.ReferenceEquals(Me.categoryField, value) <> true) Then
                Me.categoryField = value
                Me.RaisePropertyChanged("category")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property featureCopyLink() As System.Nullable(Of Boolean)
        Get
            Return Me.featureCopyLinkField
        End Get
        Set
            ' featureCopyLink and featureRollup have three states: True, False, or Nothing when no
            ' value was supplied. Callers testing them need to handle Nothing explicitly.
            If (Me.featureCopyLinkField.Equals(value) <> true) Then
                Me.featureCopyLinkField = value
                Me.RaisePropertyChanged("featureCopyLink")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property featureRollup() As System.Nullable(Of Boolean)
        Get
            Return Me.featureRollupField
        End Get
        Set
            If (Me.featureRollupField.Equals(value) <> true) Then
                Me.featureRollupField = value
                Me.RaisePropertyChanged("featureRollup")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property reportLogo() As WSDemo1.ReadCows.Binary
        Get
            Return Me.reportLogoField
        End Get
        Set
            ' Replacing reportLogo with a different Binary object raises the event even if its
            ' bytes match. Changing Bytes inside the current Binary raises only that Binary's own
            ' PropertyChanged, which a Site listener does not receive.
            If (Object.ReferenceEquals(Me.reportLogoField, value) <> true) Then
                Me.reportLogoField = value
                Me.RaisePropertyChanged("reportLogo")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property logo() As WSDemo1.ReadCows.Binary
        Get
            Return Me.logoField
        End Get
        Set
            If (Object.ReferenceEquals(Me.logoField, value) <> true) Then
                Me.logoField = value
                Me.RaisePropertyChanged("logo")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EmitDefaultValue false leaves the Organizations element out entirely while the array is
    ''' Nothing. An empty array is still written, so Nothing and empty stay distinct on the wire.
    ''' The same holds for every collection property below.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
    Public Property Organizations() As WSDemo1.ReadCows.Organization()
        Get
            Return Me.OrganizationsField
        End Get
        Set
            ' Comparison is by array reference, so adding, removing or replacing elements inside
            ' the existing array raises nothing. To notify listeners, assign a new array.
            If (Object.ReferenceEquals(Me.OrganizationsField, value) <> true) Then
                Me.OrganizationsField = value
                Me.RaisePropertyChanged("Organizations")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
    Public Property Projects() As WSDemo1.ReadCows.Project()
        Get
            Return Me.ProjectsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ProjectsField, value) <> true) Then
                Me.ProjectsField = value
                Me.RaisePropertyChanged("Projects")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
    Public Property Individuals() As WSDemo1.ReadCows.Individual()
        Get
            Return Me.IndividualsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.IndividualsField, value) <> true) Then
                Me.IndividualsField = value
                Me.RaisePropertyChanged("Individuals")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
    Public Property BasicRoles() As WSDemo1.ReadCows.BasicRole()
        Get
            Return Me.BasicRolesField
        End Get
        Set
            If (Object.ReferenceEquals(Me.BasicRolesField, value) <> true) Then
                Me.BasicRolesField = value
                Me.RaisePropertyChanged("BasicRoles")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=17)>  _
    Public Property Metrics() As WSDemo1.ReadCows.Metric()
        Get
            Return Me.MetricsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.MetricsField, value) <> true) Then
                Me.MetricsField = value
                Me.RaisePropertyChanged("Metrics")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=18)>  _
    Public Property PerformanceIndicators() As WSDemo1.ReadCows.PerformanceIndicator()
        Get
            Return Me.PerformanceIndicatorsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PerformanceIndicatorsField, value) <> true) Then
                Me.PerformanceIndicatorsField = value
                Me.RaisePropertyChanged("PerformanceIndicators")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=19)>  _
    Public Property Dialogs() As WSDemo1.ReadCows.Dialog()
        Get
            Return Me.DialogsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DialogsField, value) <> true) Then
                Me.DialogsField = value
                Me.RaisePropertyChanged("Dialogs")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=20)>  _
    Public Property ListItems() As WSDemo1.ReadCows.ListItem()
        Get
            Return Me.ListItemsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ListItemsField, value) <> true) Then
                Me.ListItemsField = value
                Me.RaisePropertyChanged("ListItems")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=21)>  _
    Public Property RelatedLinks() As WSDemo1.ReadCows.RelatedLink()
        Get
            Return Me.RelatedLinksField
        End Get
        Set
            If (Object.ReferenceEquals(Me.RelatedLinksField, value) <> true) Then
                Me.RelatedLinksField = value
                Me.RaisePropertyChanged("RelatedLinks")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=22)>  _
    Public Property Comments() As WSDemo1.ReadCows.Comment()
        Get
            Return Me.CommentsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.CommentsField, value) <> true) Then
                Me.CommentsField = value
                Me.RaisePropertyChanged("Comments")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=23)>  _
    Public Property Tasks() As WSDemo1.ReadCows.Task()
        Get
            Return Me.TasksField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TasksField, value) <> true) Then
                Me.TasksField = value
                Me.RaisePropertyChanged("Tasks")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The Status property shares its name with the Status element type it holds. The class refers
    ''' to that type through the full WSDemo1.ReadCows path, which keeps the two apart.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=24)>  _
    Public Property Status() As WSDemo1.ReadCows.Status()
        Get
            Return Me.StatusField
        End Get
        Set
            If (Object.ReferenceEquals(Me.StatusField, value) <> true) Then
                Me.StatusField = value
                Me.RaisePropertyChanged("Status")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=25)>  _
    Public Property Phases() As WSDemo1.ReadCows.Phase()
        Get
            Return Me.PhasesField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PhasesField, value) <> true) Then
                Me.PhasesField = value
                Me.RaisePropertyChanged("Phases")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Central notification point for every setter. It is Protected so a derived class can raise
    ''' notifications for its own members. Handlers run synchronously on the setter's thread after
    ''' the field is already assigned, so an exception in a handler leaves the setter but the new
    ''' value stays stored.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent skips the call when no handler is attached, so no null check is needed here.
        ' A new event-args object is built for each change.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Binary's contract name and namespace match the System.Data.Linq byte-array type, so on the wire
''' it has that type's shape: a single Bytes element.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Binary", [Namespace]:="http://schemas.datacontract.org/2004/07/System.Data.Linq")>  _
Public Class Binary
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' A Binary can exist with Bytes still Nothing, which differs from a zero-length array. Readers
    ''' need to check both the Binary and its Bytes for Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BytesField() As Byte
    
    <Global.System.NonSerializedAttribute()>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Keeps unknown elements inside a Binary payload so they survive a round trip, separately from
    ''' the ExtensionData of the Site or Organization that holds it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The data contract serializer writes the byte array as base64 text in XML. This is the
    ''' class's only data member, so it needs no Order.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Bytes() As Byte()
        Get
            Return Me.BytesField
        End Get
        Set
            ' The array is stored without copying, so the caller and this object share it. Writing
            ' into it afterwards changes the contents with no notification, while assigning a
            ' fresh array, even with identical bytes, raises PropertyChanged.
            If (Object.ReferenceEquals(Me.BytesField, value) <> true) Then
                Me.BytesField = value
                Me.RaisePropertyChanged("Bytes")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Notifications from a Binary reach only handlers attached to that Binary, not those on the
    ''' Site or Organization holding it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Organization uses the same contract namespace as Site. It appears both in Site.Organizations and
''' in its own Organizations array, so one type describes every level of the nesting.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Organization", [Namespace]:="http://col4.com/api/alpha/2")>  _
Public Class Organization
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private idField As System.Guid
    
    ''' <summary>
    ''' parentId is nullable, so it can be absent (Nothing). siteId is a plain Guid and reads as
    ''' Guid.Empty when absent.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private parentIdField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private siteIdField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private nameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private emotionalGoalField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private focusField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private valuesField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private deletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private updatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private updatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private createdField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private createdByField As System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' rowType and level are plain Integers, so a record received without them reads as 0 rather
    ''' than as missing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rowTypeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private deletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private pictureField As WSDemo1.ReadCows.Binary
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private displayRankField As String
    
    ''' <summary>
    ''' rankPath is a Binary, while displayRank and rankOrder are strings. Its content is opaque
    ''' bytes, read through rankPath.Bytes.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rankPathField As WSDemo1.ReadCows.Binary
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rankOrderField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private levelField As Integer
    
    ''' <summary>
    ''' These child arrays make the type recursive. A serializer visits each nested Organization and
    ''' then its own children, one nesting level per generation.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OrganizationsField() As WSDemo1.ReadCows.Organization
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsField() As WSDemo1.ReadCows.Project
    
    <Global.System.NonSerializedAttribute()>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' id, parentId and siteId have no Order, so they are written first, in alphabetical order (id,
    ''' parentId, siteId), ahead of rank at Order 3.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property id() As System.Guid
        Get
            Return Me.idField
        End Get
        Set
            If (Me.idField.Equals(value) <> true) Then
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property parentId() As System.Nullable(Of System.Guid)
        Get
            Return Me.parentIdField
        End Get
        Set
            If (Me.parentIdField.Equals(value) <> true) Then
                Me.parentIdField = value
                Me.RaisePropertyChanged("parentId")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property siteId() As System.Guid
        Get
            Return Me.siteIdField
        End Get
        Set
            If (Me.siteIdField.Equals(value) <> true) Then
                Me.siteIdField = value
                Me.RaisePropertyChanged("siteId")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property rank() As System.Nullable(Of Integer)
        Get
            Return Me.rankField
        End Get
        Set
            ' Nullable(Of Integer).Equals treats Nothing and 0 as different, so moving rank from
            ' Nothing to 0 raises the event.
            If (Me.rankField.Equals(value) <> true) Then
                Me.rankField = value
                Me.RaisePropertyChanged("rank")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' As with Site.name, strings are compared by reference, so a new string with the same
            ' text still counts as a change.
            If (Object.ReferenceEquals(Me.nameField, value) <> true) Then
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property emotionalGoal() As String
        Get
            Return Me.emotionalGoalField
        End Get
        Set
            If (Object.ReferenceEquals(Me.emotionalGoalField, value) <> true) Then
                Me.emotionalGoalField = value
                Me.RaisePropertyChanged("emotionalGoal")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property focus() As String
        Get
            Return Me.focusField
        End Get
        Set
            If (Object.ReferenceEquals(Me.focusField, value) <> true) Then
                Me.focusField = value
                Me.RaisePropertyChanged("focus")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property values() As String
        Get
            Return Me.valuesField
        End Get
        Set
            If (Object.ReferenceEquals(Me.valuesField, value) <> true) Then
                Me.valuesField = value
                Me.RaisePropertyChanged("values")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property deleted() As Boolean
        Get
            Return Me.deletedField
        End Get
        Set
            If (Me.deletedField.Equals(value) <> true) Then
                ' deleted and deletedByRef are independent Booleans with no code here linking
                ' them, so setting one never changes the other.
                Me.deletedField = value
                Me.RaisePropertyChanged("deleted")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property updated() As System.Nullable(Of Date)
        Get
            Return Me.updatedField
        End Get
        Set
            If (Me.updatedField.Equals(value) <> true) Then
                Me.updatedField = value
                Me.RaisePropertyChanged("updated")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property updatedBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.updatedByField
        End Get
        Set
            If (Me.updatedByField.Equals(value) <> true) Then
                Me.updatedByField = value
                Me.RaisePropertyChanged("updatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property created() As System.Nullable(Of Date)
        Get
            Return Me.createdField
        End Get
        Set
            If (Me.createdField.Equals(value) <> true) Then
                Me.createdField = value
                Me.RaisePropertyChanged("created")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property createdBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.createdByField
        End Get
        Set
            If (Me.createdByField.Equals(value) <> true) Then
                Me.createdByField = value
                Me.RaisePropertyChanged("createdBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property rowType() As Integer
        Get
            Return Me.rowTypeField
        End Get
        Set
            If (Me.rowTypeField.Equals(value) <> true) Then
                Me.rowTypeField = value
                Me.RaisePropertyChanged("rowType")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property deletedByRef() As Boolean
        Get
            Return Me.deletedByRefField
        End Get
        Set
            If (Me.deletedByRefField.Equals(value) <> true) Then
                Me.deletedByRefField = value
                Me.RaisePropertyChanged("deletedByRef")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' picture follows the same reference rule as Site's logos: swapping in another Binary
    ''' notifies, but editing the current one's Bytes does not.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
    Public Property picture() As WSDemo1.ReadCows.Binary
        Get
            Return Me.pictureField
        End Get
        Set
            If (Object.ReferenceEquals(Me.pictureField, value) <> true) Then
                Me.pictureField = value
                Me.RaisePropertyChanged("picture")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
    Public Property displayRank() As String
        Get
            Return Me.displayRankField
        End Get
        Set
            If (Object.ReferenceEquals(Me.displayRankField, value) <> true) Then
                Me.displayRankField = value
                Me.RaisePropertyChanged("displayRank")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
    Public Property rankPath() As WSDemo1.ReadCows.Binary
        Get
            Return Me.rankPathField
        End Get
        Set
            If (Object.ReferenceEquals(Me.rankPathField, value) <> true) Then
                Me.rankPathField = value
                Me.RaisePropertyChanged("rankPath")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
    Public Property rankOrder() As String
        Get
            Return Me.rankOrderField
        End Get
        Set
            If (Object.ReferenceEquals(Me.rankOrderField, value) <> true) Then
                Me.rankOrderField = value
                Me.RaisePropertyChanged("rankOrder")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
    Public Property level() As Integer
        Get
            Return Me.levelField
        End Get
        Set
            If (Me.levelField.Equals(value) <> true) Then
                Me.levelField = value
                Me.RaisePropertyChanged("level")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Child organizations are omitted from the output while this array is Nothing, as with the
    ''' Site arrays.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=20)>  _
    Public Property Organizations() As WSDemo1.ReadCows.Organization()
        Get
            Return Me.OrganizationsField
        End Get
        Set
            ' Assign a new array to notify listeners; changes made inside the existing array raise
            ' nothing.
            If (Object.ReferenceEquals(Me.OrganizationsField, value) <> true) Then
                Me.OrganizationsField = value
                Me.RaisePropertyChanged("Organizations")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=21)>  _
    Public Property Projects() As WSDemo1.ReadCows.Project()
        Get
            Return Me.ProjectsField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ProjectsField, value) <> true) Then
                Me.ProjectsField = value
                Me.RaisePropertyChanged("Projects")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Each class keeps its own PropertyChanged event, so listeners must subscribe to every
    ''' Organization, nested ones included, whose changes they want to see.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
