' Two serializable data classes, Individual and BasicRole, carry records between a service and its
' callers as data contracts and notify listeners when a property changes. Each public property
' wraps a private backing field. Its setter writes the field and then calls RaisePropertyChanged,
' but only when the new value differs from the old one: value types are compared with Equals and
' strings and arrays by reference. Individual holds arrays of child Individual, BasicRole,
' MetricOwner and Comment objects, so one instance can carry a nested graph. BasicRole likewise
' holds PerformanceIndicator and BasicRoleDialog arrays. Elements these classes do not know are
' kept in ExtensionData so they survive a read-then-write round trip.
Imports System
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel


''' <summary>
''' The DataContract name and namespace set the XML element name and namespace the serializer reads
''' and writes, so changing either breaks matching with the other side of the contract.
''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Individual", [Namespace]:="http://telrovan.com/api/alpha/2")>  _
Public Class Individual
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Marked NonSerialized so that formatter-based serialization under the Serializable attribute
    ''' skips the unknown-member bag; only the data contract serializer fills and writes it, through
    ''' ExtensionData.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets formatter-based deserialization accept a stream that lacks this field,
    ''' leaving it at its default instead of failing; every backing field below carries the same
    ''' mark for the same reason.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ParentIDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PrimaryOrganizationIDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LastNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FirstNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PrefixField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SuffixField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PrimaryTitleField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PrimaryReportsToIDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EmailField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserDefined1Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserDefined2Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserDefined3Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UserDefined4Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FullOrderedNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FullNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FormalNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private User_IDField As System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' The element type is Individual itself, so an instance can hold child individuals that in
    ''' turn hold their own; the class sets no depth limit and does not check for cycles.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IndividualsField() As Individual
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRolesField() As BasicRole
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricOwnersField() As MetricOwner
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CommentsField() As Comment
    
    ''' <summary>
    ''' The data contract serializer stores elements it cannot map to a member here on read and
    ''' writes them back on write. That is why an older copy of the class can pass on newer fields
    ''' unchanged. Browsable(false) hides it from property grids, and the setter raises no change
    ''' notification.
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
    ''' ID, ParentID and Site_ID have no Order, so the serializer writes them first and sorts them
    ''' alphabetically among themselves. All members with an explicit Order follow in ascending
    ''' Order.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            ' Guid.Equals compares the value, so assigning an equal Guid from another variable
            ' neither rewrites the field nor raises the event.
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ParentID() As System.Nullable(Of System.Guid)
        Get
            Return Me.ParentIDField
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and otherwise compares the
            ' wrapped Guid. Going from Nothing to a value, or from a value back to Nothing, raises
            ' the event; assigning Nothing over Nothing does not.
            If (Me.ParentIDField.Equals(value) <> true) Then
                Me.ParentIDField = value
                Me.RaisePropertyChanged("ParentID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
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
    ''' Order values start at 3 here, after the three unordered members. On read, the data contract
    ''' serializer expects elements in this sequence, so renumbering changes the wire layout that
    ''' both sides must share.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property PrimaryOrganizationID() As System.Nullable(Of System.Guid)
        Get
            Return Me.PrimaryOrganizationIDField
        End Get
        Set
            If (Me.PrimaryOrganizationIDField.Equals(value) <> true) Then
                Me.PrimaryOrganizationIDField = value
                Me.RaisePropertyChanged("PrimaryOrganizationID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property LastName() As String
        Get
            Return Me.LastNameField
        End Get
        Set
            ' ReferenceEquals compares string instances, not text. If LastName holds "Ng" and a
            ' new string "N" & "g" is assigned, the references differ, so the field is replaced
            ' and the event fires although the text is the same. Assigning the very same instance,
            ' or Nothing over Nothing, raises nothing.
            If (Object.ReferenceEquals(Me.LastNameField, value) <> true) Then
                Me.LastNameField = value
                Me.RaisePropertyChanged("LastName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property FirstName() As String
        Get
            Return Me.FirstNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FirstNameField, value) <> true) Then
                Me.FirstNameField = value
                Me.RaisePropertyChanged("FirstName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Prefix() As String
        Get
            Return Me.PrefixField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PrefixField, value) <> true) Then
                Me.PrefixField = value
                Me.RaisePropertyChanged("Prefix")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property Suffix() As String
        Get
            Return Me.SuffixField
        End Get
        Set
            If (Object.ReferenceEquals(Me.SuffixField, value) <> true) Then
                Me.SuffixField = value
                Me.RaisePropertyChanged("Suffix")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property PrimaryTitle() As String
        Get
            Return Me.PrimaryTitleField
        End Get
        Set
            If (Object.ReferenceEquals(Me.PrimaryTitleField, value) <> true) Then
                Me.PrimaryTitleField = value
                Me.RaisePropertyChanged("PrimaryTitle")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property PrimaryReportsToID() As System.Nullable(Of System.Guid)
        Get
            Return Me.PrimaryReportsToIDField
        End Get
        Set
            ' Same Nullable comparison as ParentID. This is only a stored Guid; the class does not
            ' check that it matches the ID of any Individual it holds.
            If (Me.PrimaryReportsToIDField.Equals(value) <> true) Then
                Me.PrimaryReportsToIDField = value
                Me.RaisePropertyChanged("PrimaryReportsToID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property Email() As String
        Get
            Return Me.EmailField
        End Get
        Set
            ' Stored as given; the setter neither trims nor checks the format, so any string,
            ' including Nothing, is accepted.
            If (Object.ReferenceEquals(Me.EmailField, value) <> true) Then
                Me.EmailField = value
                Me.RaisePropertyChanged("Email")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property Deleted() As Boolean
        Get
            Return Me.DeletedField
        End Get
        Set
            ' A plain Boolean, so it is always serialized, false when never set. It cannot express
            ' "unknown" the way the Nullable members can.
            If (Me.DeletedField.Equals(value) <> true) Then
                Me.DeletedField = value
                Me.RaisePropertyChanged("Deleted")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property DeletedByRef() As Boolean
        Get
            Return Me.DeletedByRefField
        End Get
        Set
            ' DeletedByRef is independent of Deleted; no setter here changes one when the other is
            ' set.
            If (Me.DeletedByRefField.Equals(value) <> true) Then
                Me.DeletedByRefField = value
                Me.RaisePropertyChanged("DeletedByRef")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property Updated() As System.Nullable(Of Date)
        Get
            Return Me.UpdatedField
        End Get
        Set
            ' DateTime equality compares ticks only and ignores Kind. Assigning the same instant
            ' with a different Kind, for example Utc over Local with equal ticks, counts as equal:
            ' the field keeps the old value and Kind and no event is raised.
            If (Me.UpdatedField.Equals(value) <> true) Then
                Me.UpdatedField = value
                Me.RaisePropertyChanged("Updated")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property UpdatedBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.UpdatedByField
        End Get
        Set
            If (Me.UpdatedByField.Equals(value) <> true) Then
                Me.UpdatedByField = value
                Me.RaisePropertyChanged("UpdatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me.CreatedField
        End Get
        Set
            ' Nothing means no creation time was sent. Setting this property does not touch
            ' Updated or any other audit field.
            If (Me.CreatedField.Equals(value) <> true) Then
                Me.CreatedField = value
                Me.RaisePropertyChanged("Created")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
    Public Property CreatedBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.CreatedByField
        End Get
        Set
            If (Me.CreatedByField.Equals(value) <> true) Then
                Me.CreatedByField = value
                Me.RaisePropertyChanged("CreatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
    Public Property UserDefined1() As String
        Get
            Return Me.UserDefined1Field
        End Get
        Set
            ' The four UserDefined strings are free-form slots; this class gives them no meaning
            ' and applies no length or content rule.
            If (Object.ReferenceEquals(Me.UserDefined1Field, value) <> true) Then
                Me.UserDefined1Field = value
                Me.RaisePropertyChanged("UserDefined1")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
    Public Property UserDefined2() As String
        Get
            Return Me.UserDefined2Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.UserDefined2Field, value) <> true) Then
                Me.UserDefined2Field = value
                Me.RaisePropertyChanged("UserDefined2")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
    Public Property UserDefined3() As String
        Get
            Return Me.UserDefined3Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.UserDefined3Field, value) <> true) Then
                Me.UserDefined3Field = value
                Me.RaisePropertyChanged("UserDefined3")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
    Public Property UserDefined4() As String
        Get
            Return Me.UserDefined4Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.UserDefined4Field, value) <> true) Then
                Me.UserDefined4Field = value
                Me.RaisePropertyChanged("UserDefined4")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' FullOrderedName, FullName and FormalName are stored values, not computed ones. Changing
    ''' FirstName, LastName, Prefix or Suffix leaves them as they were and raises no event for them,
    ''' so callers must set them separately if they are to agree.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
    Public Property FullOrderedName() As String
        Get
            Return Me.FullOrderedNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FullOrderedNameField, value) <> true) Then
                Me.FullOrderedNameField = value
                Me.RaisePropertyChanged("FullOrderedName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>  _
    Public Property FullName() As String
        Get
            Return Me.FullNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FullNameField, value) <> true) Then
                Me.FullNameField = value
                Me.RaisePropertyChanged("FullName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>  _
    Public Property FormalName() As String
        Get
            Return Me.FormalNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FormalNameField, value) <> true) Then
                Me.FormalNameField = value
                Me.RaisePropertyChanged("FormalName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>  _
    Public Property User_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.User_IDField
        End Get
        Set
            ' Nullable comparison as for the other IDs; Nothing means no linked user was set.
            If (Me.User_IDField.Equals(value) <> true) Then
                Me.User_IDField = value
                Me.RaisePropertyChanged("User_ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EmitDefaultValue:=false makes the serializer omit the element entirely when the array is
    ''' Nothing, instead of writing a nil element. Such an instance does not round-trip as an empty
    ''' array; it reads back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=25)>  _
    Public Property Individuals() As Individual()
        Get
            Return Me.IndividualsField
        End Get
        Set
            ' Only replacing the array reference raises the event. Changing, adding or swapping
            ' elements inside the existing array raises nothing, so listeners see such edits only
            ' if a new array is assigned.
            If (Object.ReferenceEquals(Me.IndividualsField, value) <> true) Then
                Me.IndividualsField = value
                Me.RaisePropertyChanged("Individuals")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=26)>  _
    Public Property BasicRoles() As BasicRole()
        Get
            Return Me.BasicRolesField
        End Get
        Set
            ' BasicRole objects here and their own Individual_ID values are not kept in step by
            ' this class; filling the array does not set Individual_ID on its items.
            If (Object.ReferenceEquals(Me.BasicRolesField, value) <> true) Then
                Me.BasicRolesField = value
                Me.RaisePropertyChanged("BasicRoles")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=27)>  _
    Public Property MetricOwners() As MetricOwner()
        Get
            Return Me.MetricOwnersField
        End Get
        Set
            If (Object.ReferenceEquals(Me.MetricOwnersField, value) <> true) Then
                Me.MetricOwnersField = value
                Me.RaisePropertyChanged("MetricOwners")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=28)>  _
    Public Property Comments() As Comment()
        Get
            Return Me.CommentsField
        End Get
        Set
            ' Same reference rule as the other arrays; assigning Nothing when the field already
            ' holds Nothing raises no event.
            If (Object.ReferenceEquals(Me.CommentsField, value) <> true) Then
                Me.CommentsField = value
                Me.RaisePropertyChanged("Comments")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised once per effective change, from the setter, with the property name as a plain string.
    ''' A renamed property must have its string updated too, or listeners will watch a name that
    ''' never fires.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called only after the backing field is written, so handlers that read the property see the
    ''' new value. It runs synchronously on the setter's thread.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent with no subscribed handler does nothing, so setters can call this freely on
        ' instances nobody is watching.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Same pattern as Individual: a data contract with the same namespace, extension data, and change
''' events raised only on an actual value change.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Serializable(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="BasicRole", [Namespace]:="http://telrovan.com/api/alpha/2")>  _
Public Class BasicRole
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Kept out of formatter-based serialization for the same reason as in Individual; only the
    ''' data contract serializer uses it.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Declared as plain Guid rather than Nullable, unlike the ID fields of Individual. It
    ''' therefore always has a value and is always serialized, even if never set.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
    ''' <summary>
    ''' Byte limits the value to 0 through 255. No rule in this class narrows it further, for
    ''' example to a percentage range.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PercentTimeField As System.Nullable(Of Byte)
    
    ''' <summary>
    ''' Also a plain Guid here, whereas Individual.Site_ID is Nullable; code that copies between the
    ''' two must handle a Nothing source.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' PerformanceIndicators is a single string, while PerformanceIndicators1 below is the object
    ''' array. The serialized element names follow the property names, so the two never collide.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PerformanceIndicatorsField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PerformanceIndicators1Field() As PerformanceIndicator
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRoleDialogsField() As BasicRoleDialog
    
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
    ''' ID, Individual_ID and Rank have no Order, so they are written first in alphabetical order,
    ''' and the numbered members follow from 3.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Individual_ID() As System.Guid
        Get
            Return Me.Individual_IDField
        End Get
        Set
            If (Me.Individual_IDField.Equals(value) <> true) Then
                Me.Individual_IDField = value
                Me.RaisePropertyChanged("Individual_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Rank() As System.Nullable(Of Integer)
        Get
            Return Me.RankField
        End Get
        Set
            ' Nullable(Of Integer) comparison: a change between Nothing and 0 raises the event,
            ' because Nothing and 0 are not equal.
            If (Me.RankField.Equals(value) <> true) Then
                Me.RankField = value
                Me.RaisePropertyChanged("Rank")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Description() As String
        Get
            Return Me.DescriptionField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                Me.DescriptionField = value
                Me.RaisePropertyChanged("Description")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property PercentTime() As System.Nullable(Of Byte)
        Get
            Return Me.PercentTimeField
        End Get
        Set
            ' A change from Nothing to 0, or from 0 to Nothing, counts as a change; equal byte
            ' values do not.
            If (Me.PercentTimeField.Equals(value) <> true) Then
                Me.PercentTimeField = value
                Me.RaisePropertyChanged("PercentTime")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Site_ID() As System.Guid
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property Deleted() As Boolean
        Get
            Return Me.DeletedField
        End Get
        Set
            If (Me.DeletedField.Equals(value) <> true) Then
                Me.DeletedField = value
                Me.RaisePropertyChanged("Deleted")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property DeletedByRef() As Boolean
        Get
            Return Me.DeletedByRefField
        End Get
        Set
            If (Me.DeletedByRefField.Equals(value) <> true) Then
                Me.DeletedByRefField = value
                Me.RaisePropertyChanged("DeletedByRef")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Here Created and CreatedBy come before Updated and UpdatedBy in serialized order, the
    ''' reverse of Individual. Each class's element sequence must be kept as declared.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me.CreatedField
        End Get
        Set
            If (Me.CreatedField.Equals(value) <> true) Then
                Me.CreatedField = value
                Me.RaisePropertyChanged("Created")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property CreatedBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.CreatedByField
        End Get
        Set
            If (Me.CreatedByField.Equals(value) <> true) Then
                Me.CreatedByField = value
                Me.RaisePropertyChanged("CreatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property Updated() As System.Nullable(Of Date)
        Get
            Return Me.UpdatedField
        End Get
        Set
            ' As with Individual.Updated, DateTime equality ignores Kind, so the same ticks with
            ' another Kind leave the old value and raise nothing.
            If (Me.UpdatedField.Equals(value) <> true) Then
                Me.UpdatedField = value
                Me.RaisePropertyChanged("Updated")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property UpdatedBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.UpdatedByField
        End Get
        Set
            If (Me.UpdatedByField.Equals(value) <> true) Then
                Me.UpdatedByField = value
                Me.RaisePropertyChanged("UpdatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property PerformanceIndicators() As String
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
    
    ''' <summary>
    ''' Omitted from the output when Nothing, because EmitDefaultValue is false. Edits inside the
    ''' array raise no event; only assigning a different array does.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
    Public Property PerformanceIndicators1() As PerformanceIndicator()
        Get
            Return Me.PerformanceIndicators1Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.PerformanceIndicators1Field, value) <> true) Then
                Me.PerformanceIndicators1Field = value
                Me.RaisePropertyChanged("PerformanceIndicators1")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
    Public Property BasicRoleDialogs() As BasicRoleDialog()
        Get
            Return Me.BasicRoleDialogsField
        End Get
        Set
            ' Reference comparison as for the other arrays. A copied array with the same elements
            ' is a new reference and raises the event.
            If (Object.ReferenceEquals(Me.BasicRoleDialogsField, value) <> true) Then
                Me.BasicRoleDialogsField = value
                Me.RaisePropertyChanged("BasicRoleDialogs")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same contract as Individual's: it runs after the field write, synchronously, and does
    ''' nothing when no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
