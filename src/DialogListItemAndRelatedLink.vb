' Three serializable records, for a dialog, a list item and a related link, are read and written
' through data contract serialization. Each record keeps its state in private fields behind
' properties. Every data property setter compares the incoming value with the stored one. Only
' when they differ does it store the value and call the class's RaisePropertyChanged with the
' property's own name, so listeners are told about actual changes only. Elements the contract does
' not know are kept in ExtensionData, so writing an object back out preserves them. Only Dialog
' holds a child array, of BasicRoleDialog; the three classes share no state.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Dialog", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class Dialog
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Marked NonSerialized so that formatter-based serialization, enabled by
    ''' SerializableAttribute, skips it. The data contract serializer reaches it only through the
    ''' ExtensionData property.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets a formatter read a stream that lacks this field without throwing. The
    ''' field then keeps its default, Guid.Empty here. The same holds for every field marked this
    ''' way in these classes.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorTypeField As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorIDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DialogDateField As Global.System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LocationField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AgendaField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As Global.System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As Global.System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As Global.System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As Global.System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' The setter stores the caller's array reference as is. Later edits to that array's elements
    ''' are visible here, but they never raise PropertyChanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRoleDialogsField() As BasicRoleDialog
    
    ''' <summary>
    ''' Unlike the data properties, this one has no change check and raises no event. The serializer
    ''' sets it while reading and reads it back while writing.
    ''' </summary>
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With no Order, this member keeps the default order. Unordered members are written first,
    ''' alphabetically, so ID and then Site_ID come before AncestorType at Order 2.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            ' Guid.Equals compares by value. Assigning Guid.Empty to a new object therefore
            ' changes nothing and raises no event.
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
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
    
    ''' <summary>
    ''' Orders 2 to 14 fix the element sequence after ID and Site_ID. A new member needs an Order
    ''' that keeps the sequence existing readers expect.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property AncestorType() As Byte
        Get
            Return Me.AncestorTypeField
        End Get
        Set
            If (Me.AncestorTypeField.Equals(value) <> true) Then
                Me.AncestorTypeField = value
                Me.RaisePropertyChanged("AncestorType")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property AncestorID() As System.Guid
        Get
            Return Me.AncestorIDField
        End Get
        Set
            ' Unlike ListItem.AncestorID, this Guid is not Nullable, so a value is always written.
            ' If the element is missing on read, the field is left at Guid.Empty.
            If (Me.AncestorIDField.Equals(value) <> true) Then
                Me.AncestorIDField = value
                Me.RaisePropertyChanged("AncestorID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property DialogDate() As Global.System.Nullable(Of Date)
        Get
            Return Me.DialogDateField
        End Get
        Set
            ' Nullable Equals treats Nothing and Nothing as equal, and Nothing and a value as
            ' different. Two dates are compared by ticks alone, so the same clock time with a
            ' different DateTimeKind counts as unchanged and raises no event.
            If (Me.DialogDateField.Equals(value) <> true) Then
                Me.DialogDateField = value
                Me.RaisePropertyChanged("DialogDate")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Location() As String
        Get
            Return Me.LocationField
        End Get
        Set
            ' Strings are compared by reference, not by text. Assigning the same instance raises
            ' nothing, and Nothing over Nothing raises nothing. Equal text in a different
            ' instance, such as New String("a"c, 1) after "a", is stored and raises the event.
            If (Object.ReferenceEquals(Me.LocationField, value) <> true) Then
                Me.LocationField = value
                Me.RaisePropertyChanged("Location")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Agenda() As String
        Get
            Return Me.AgendaField
        End Get
        Set
            If (Object.ReferenceEquals(Me.AgendaField, value) <> true) Then
                Me.AgendaField = value
                Me.RaisePropertyChanged("Agenda")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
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
    
    ''' <summary>
    ''' Kept separate from Deleted and serialized right after it at Order 9. Each flag raises its
    ''' own notification.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property Created() As Global.System.Nullable(Of Date)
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property CreatedBy() As Global.System.Nullable(Of System.Guid)
        Get
            Return Me.CreatedByField
        End Get
        Set
            ' Nothing and Guid.Empty are different values here. Going from Nothing to Guid.Empty
            ' raises the event and serializes a real Guid rather than a nil element.
            If (Me.CreatedByField.Equals(value) <> true) Then
                Me.CreatedByField = value
                Me.RaisePropertyChanged("CreatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property Updated() As Global.System.Nullable(Of Date)
        Get
            Return Me.UpdatedField
        End Get
        Set
            If (Me.UpdatedField.Equals(value) <> true) Then
                Me.UpdatedField = value
                Me.RaisePropertyChanged("Updated")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property UpdatedBy() As Global.System.Nullable(Of System.Guid)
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
    
    ''' <summary>
    ''' EmitDefaultValue:=false leaves the element out entirely while the array is Nothing, but a
    ''' zero-length array is still written. When the element is absent on read, the field stays
    ''' Nothing, so callers must handle both Nothing and empty.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
    Public Property BasicRoleDialogs() As BasicRoleDialog()
        Get
            Return Me.BasicRoleDialogsField
        End Get
        Set
            ' The array is compared by identity. A new array with the same contents raises the
            ' event, while changing elements in place raises nothing.
            If (Object.ReferenceEquals(Me.BasicRoleDialogsField, value) <> true) Then
                Me.BasicRoleDialogsField = value
                Me.RaisePropertyChanged("BasicRoleDialogs")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers added here receive the sender and the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached. Handlers run synchronously on the
    ''' setter's thread after the field is already updated, so an exception from a handler leaves
    ''' the setter with the new value kept. Being Protected, it can be called from other parts of
    ''' the partial class or from derived classes with any name, and the name is not checked against
    ''' a real property.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="ListItem", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class ListItem
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the unknown elements captured by the data contract serializer for this list item.
    ''' NonSerialized keeps it out of formatter output.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    ''' <summary>
    ''' Nullable, unlike the non-nullable AncestorID on Dialog, so this record can carry no ancestor
    ''' value at all and serialize it as nil.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorIDField As Global.System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' Nothing and 0 are different states here. Going from Nothing to 0 counts as a change.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As Global.System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
    ''' <summary>
    ''' Three states: Nothing, False and True. Setting False on a new object raises the event,
    ''' because the default Nothing differs from False.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CompletedField As Global.System.Nullable(Of Boolean)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As Global.System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As Global.System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As Global.System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As Global.System.Nullable(Of System.Guid)
    
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ID and Site_ID have no Order, so they are written ahead of AncestorID at Order 2, with ID
    ''' first because of alphabetical placement.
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
    
    ''' <summary>
    ''' This class numbers its own members from 2 to 12. Its Order values don't line up with
    ''' Dialog's, where Name is 7 rather than 4.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property AncestorID() As Global.System.Nullable(Of System.Guid)
        Get
            Return Me.AncestorIDField
        End Get
        Set
            ' Example: Nothing to Guid.Empty raises the event, while one Guid set again to an
            ' equal Guid value does not.
            If (Me.AncestorIDField.Equals(value) <> true) Then
                Me.AncestorIDField = value
                Me.RaisePropertyChanged("AncestorID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Rank() As Global.System.Nullable(Of Integer)
        Get
            Return Me.RankField
        End Get
        Set
            ' Example: Nothing to 0 raises the event, 3 to 3 does not, and 3 to Nothing does.
            If (Me.RankField.Equals(value) <> true) Then
                Me.RankField = value
                Me.RaisePropertyChanged("Rank")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' Compared by reference like the other string setters, so the text alone does not
            ' decide whether the event fires.
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Completed() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.CompletedField
        End Get
        Set
            ' Nullable(Of Boolean).Equals gives True for Nothing against Nothing, so clearing an
            ' already cleared value stays silent.
            If (Me.CompletedField.Equals(value) <> true) Then
                Me.CompletedField = value
                Me.RaisePropertyChanged("Completed")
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property Created() As Global.System.Nullable(Of Date)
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
    Public Property CreatedBy() As Global.System.Nullable(Of System.Guid)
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
    Public Property Updated() As Global.System.Nullable(Of Date)
        Get
            Return Me.UpdatedField
        End Get
        Set
            If (Me.UpdatedField.Equals(value) <> true) Then
                Me.UpdatedField = value
                Me.RaisePropertyChanged("Updated")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property UpdatedBy() As Global.System.Nullable(Of System.Guid)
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class has its own event and raiser, so subscribing to a Dialog never reports changes
    ''' made on a ListItem.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="RelatedLink", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class RelatedLink
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Kept out of formatter serialization. The data contract serializer fills and reads it through
    ''' ExtensionData to carry unknown elements of a related link.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    ''' <summary>
    ''' Nothing and 0 count as different. Only the numeric value is compared, and nothing checks the
    ''' order relative to other links.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As Global.System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
    ''' <summary>
    ''' Stored exactly as given, with no format check. Any string, including Nothing or an empty
    ''' one, is accepted and serialized.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private URLField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As Global.System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As Global.System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As Global.System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As Global.System.Nullable(Of System.Guid)
    
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            Me.extensionDataField = value
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' The Orders run from 2 to 11 here, after the unordered ID and Site_ID. A new member placed
    ''' between them must not reuse a number in a way that changes the existing sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Rank() As Global.System.Nullable(Of Integer)
        Get
            Return Me.RankField
        End Get
        Set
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
    Public Property URL() As String
        Get
            Return Me.URLField
        End Get
        Set
            ' Example: replacing a URL with an identical string that was built separately still
            ' raises PropertyChanged, because only references are compared.
            If (Object.ReferenceEquals(Me.URLField, value) <> true) Then
                Me.URLField = value
                Me.RaisePropertyChanged("URL")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A plain flag. Setting it to False on a new object raises nothing, since the field already
    ''' defaults to False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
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
    ''' On read, a missing element leaves Nothing here, which is distinct from any real date.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property Created() As Global.System.Nullable(Of Date)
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property CreatedBy() As Global.System.Nullable(Of System.Guid)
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property Updated() As Global.System.Nullable(Of Date)
        Get
            Return Me.UpdatedField
        End Get
        Set
            If (Me.UpdatedField.Equals(value) <> true) Then
                Me.UpdatedField = value
                Me.RaisePropertyChanged("Updated")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property UpdatedBy() As Global.System.Nullable(Of System.Guid)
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
    
    ''' <summary>
    ''' Raised only from RaisePropertyChanged, after a setter has stored a value that differs from
    ''' the old one.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Builds a fresh PropertyChangedEventArgs on each call. The name passed in is exactly what
    ''' handlers receive, so a misspelled name still fires but matches no property.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
