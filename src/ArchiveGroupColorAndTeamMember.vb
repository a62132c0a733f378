' Defines four data-contract classes whose instances the DataContractSerializer reads from and
' writes to XML elements in one shared namespace, and which data-binding code can watch for edits.
' Each class keeps its state in private backing fields and exposes them through properties that
' the serializer reads and writes. A setter raises PropertyChanged only when the incoming value
' differs from the stored one. Elements a class does not declare are held in ExtensionData while
' reading and written back out, so they survive a read-then-write round trip. The classes share no
' state and need no call order: any property may be set at any time, and listeners hear of each
' accepted change right after the field is updated.
Option Strict On
Option Explicit On


''' <summary>
''' The contract Name and Namespace, not the class name, decide the XML element name and namespace,
''' so both sides of the exchange must agree on these strings. Serializable also lets field-based
''' formatters handle the type; those read and write the private fields directly and bypass the
''' property setters. DebuggerStepThrough makes the debugger step over these members.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="Archive", [Namespace]:="http://service.example/api/alpha/2"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
Public Class Archive
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized keeps field-based formatters from touching this field. Only the
    ''' DataContractSerializer fills it and replays it, and it does so through the ExtensionData
    ''' property.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets a field-based formatter read a stream that lacks this field without
    ''' failing; the field is then left as Nothing. The same rule holds for every OptionalField in
    ''' these classes.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ItemIDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorTypeField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorIDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ItemNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RowTypeField As String
    
    ''' <summary>
    ''' Held as text. Nothing here parses or validates it as a date, so whatever string arrives is
    ''' stored and sent back unchanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ArchiveDateField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ArchivedByField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ArchiveNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ArchiveCommentField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ObjectTypeNameField As String
    
    ''' <summary>
    ''' Browsable(False) hides this from property grids. The serializer assigns an
    ''' ExtensionDataObject here while reading and reads it back while writing. This setter raises
    ''' no PropertyChanged, so listeners never hear about it.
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
    ''' A DataMember with no Order is written before all ordered members, and unordered members sort
    ''' alphabetically among themselves. Archive therefore writes ItemID, then Site_ID, then
    ''' AncestorType (Order 2) through ObjectTypeName (Order 12).
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ItemID() As String
        Get
            Return Me.ItemIDField
        End Get
        Set
            ' String setters compare by reference, not by text. Assigning the very same instance
            ' is ignored, and so is Nothing over Nothing. A distinct string with equal contents,
            ' such as one built at run time, still replaces the field and raises PropertyChanged.
            If (Object.ReferenceEquals(Me.ItemIDField, value) <> true) Then
                Me.ItemIDField = value
                Me.RaisePropertyChanged("ItemID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Site_ID() As String
        Get
            Return Me.Site_IDField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Site_IDField, value) <> true) Then
                Me.Site_IDField = value
                Me.RaisePropertyChanged("Site_ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Ordered members follow the unordered ones in ascending Order. Gaps such as the missing 0 and
    ''' 1 are allowed because only relative order matters.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property AncestorType() As String
        Get
            Return Me.AncestorTypeField
        End Get
        Set
            If (Object.ReferenceEquals(Me.AncestorTypeField, value) <> true) Then
                Me.AncestorTypeField = value
                Me.RaisePropertyChanged("AncestorType")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property AncestorID() As String
        Get
            Return Me.AncestorIDField
        End Get
        Set
            If (Object.ReferenceEquals(Me.AncestorIDField, value) <> true) Then
                Me.AncestorIDField = value
                Me.RaisePropertyChanged("AncestorID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property AncestorName() As String
        Get
            Return Me.AncestorNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.AncestorNameField, value) <> true) Then
                Me.AncestorNameField = value
                Me.RaisePropertyChanged("AncestorName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property ItemName() As String
        Get
            Return Me.ItemNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ItemNameField, value) <> true) Then
                Me.ItemNameField = value
                Me.RaisePropertyChanged("ItemName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property RowType() As String
        Get
            Return Me.RowTypeField
        End Get
        Set
            If (Object.ReferenceEquals(Me.RowTypeField, value) <> true) Then
                Me.RowTypeField = value
                Me.RaisePropertyChanged("RowType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like every Archive member this is a plain string, so any format check must happen in the
    ''' code that reads it.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property ArchiveDate() As String
        Get
            Return Me.ArchiveDateField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ArchiveDateField, value) <> true) Then
                Me.ArchiveDateField = value
                Me.RaisePropertyChanged("ArchiveDate")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property ArchivedBy() As String
        Get
            Return Me.ArchivedByField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ArchivedByField, value) <> true) Then
                Me.ArchivedByField = value
                Me.RaisePropertyChanged("ArchivedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property ArchiveName() As String
        Get
            Return Me.ArchiveNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ArchiveNameField, value) <> true) Then
                Me.ArchiveNameField = value
                Me.RaisePropertyChanged("ArchiveName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property ArchiveComment() As String
        Get
            Return Me.ArchiveCommentField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ArchiveCommentField, value) <> true) Then
                Me.ArchiveCommentField = value
                Me.RaisePropertyChanged("ArchiveComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the Guid or Integer IDs of the other classes, this ID is a string, so a fresh Archive
    ''' starts with Nothing here rather than a value-type default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property ID() As String
        Get
            Return Me.IDField
        End Get
        Set
            If (Object.ReferenceEquals(Me.IDField, value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property ObjectTypeName() As String
        Get
            Return Me.ObjectTypeNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ObjectTypeNameField, value) <> true) Then
                Me.ObjectTypeNameField = value
                Me.RaisePropertyChanged("ObjectTypeName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A field-like event. When nothing is subscribed, RaiseEvent does nothing, so setters called
    ''' during deserialization before any handler is attached only store the value.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each setter calls this after writing its field, so a handler that reads the property sees
    ''' the new value. The name passed must match the property name exactly, because binding code
    ''' looks the property up by that text. Protected scope lets derived classes raise notices for
    ''' their own properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Follows the same pattern as Archive but with typed members: a Guid ID, nullable Guid references,
''' Booleans and nullable dates. These types change how each setter decides whether a value changed.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="Group", [Namespace]:="http://service.example/api/alpha/2"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
Public Class Group
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' A value type, so it never holds Nothing. A fresh instance carries the type's default until a
    ''' value is assigned or deserialized.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    ''' <summary>
    ''' Nullable, so a reference can be absent: HasValue False means no value was given or received.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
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
    ''' ID, Name and Site_ID have no Order, so they are written first in alphabetical order: ID,
    ''' Name, Site_ID. Description (Order 3) comes next.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            ' Value-type setters compare with Equals, so assigning an ID equal to the current one
            ' stores nothing and raises nothing.
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Site_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Site_IDField
        End Get
        Set
            ' For nullable values, Equals treats two empty values as equal and treats an empty
            ' value as different from any set one. Setting Nothing over Nothing is ignored, while
            ' setting a Guid over Nothing stores it and raises the event.
            If (Me.Site_IDField.Equals(value) <> true) Then
                Me.Site_IDField = value
                Me.RaisePropertyChanged("Site_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Deleted() As Boolean
        Get
            Return Me.DeletedField
        End Get
        Set
            ' Deleted and DeletedByRef are independent flags. No setter enforces any relation
            ' between them, so either can be True while the other is False.
            If (Me.DeletedField.Equals(value) <> true) Then
                Me.DeletedField = value
                Me.RaisePropertyChanged("Deleted")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me.CreatedField
        End Get
        Set
            ' Date equality compares ticks only and ignores Kind. A value with the same ticks but
            ' a different Kind (Utc versus Local) counts as no change, so the field keeps its old
            ' Kind and no event is raised.
            If (Me.CreatedField.Equals(value) <> true) Then
                Me.CreatedField = value
                Me.RaisePropertyChanged("Created")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property Updated() As System.Nullable(Of Date)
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class has its own helper and event, so a notice from a Group never reaches handlers
    ''' attached to an Archive, a Color or a TeamMember.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Color uses an Integer ID rather than a Guid, together with an optional site, an optional rank
''' and two strings, in the same contract namespace as the other classes.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="Color", [Namespace]:="http://service.example/api/alpha/2"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
Public Class Color
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' An Integer defaults to 0, so on a new instance assigning ID = 0 counts as no change and
    ''' raises no event, while assigning 7 stores it and raises "ID".
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CodeField As String
    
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
    ''' ID and Site_ID have no Order, so they are written first, alphabetically. Rank, Name and Code
    ''' follow as Order 2, 3 and 4.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As Integer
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Rank() As System.Nullable(Of Integer)
        Get
            Return Me.RankField
        End Get
        Set
            ' Worked case: with Rank holding 5, assigning 5 is ignored, while assigning Nothing
            ' clears it and raises "Rank". Assigning 5 again after that raises "Rank" once more.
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
            ' Uses reference comparison, as in Archive, so an equal but separate string instance
            ' still raises "Name".
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Code() As String
        Get
            Return Me.CodeField
        End Get
        Set
            If (Object.ReferenceEquals(Me.CodeField, value) <> true) Then
                Me.CodeField = value
                Me.RaisePropertyChanged("Code")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds a non-nullable Task_ID, nullable Individual_ID and Role_ID references, projected and
''' actual hours with their rollups, audit stamps, and two display strings. All of these are stored
''' exactly as assigned.
''' </summary>
<System.Runtime.Serialization.DataContractAttribute(Name:="TeamMember", [Namespace]:="http://service.example/api/alpha/2"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
Public Class TeamMember
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Task_ID is a non-nullable Guid, while Individual_ID and Role_ID are nullable. A TeamMember
    ''' therefore always carries some task value but may carry no individual or role.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Task_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Role_IDField As System.Nullable(Of System.Guid)
    
    ''' <summary>
    ''' Decimal fields default to 0, so a fresh TeamMember reports zero hours rather than an absent
    ''' value.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HoursProjectedField As Decimal
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HoursActualField As Decimal
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private InheritedField As System.Nullable(Of Boolean)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HoursActualRollupField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HoursProjectedRollupField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Group_NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_FullNameField As String
    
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
    ''' ID and Task_ID have no Order and are written first, alphabetically. Individual_ID (Order 2)
    ''' through Individual_FullName (Order 14) follow.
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
    Public Property Task_ID() As System.Guid
        Get
            Return Me.Task_IDField
        End Get
        Set
            If (Me.Task_IDField.Equals(value) <> true) Then
                Me.Task_IDField = value
                Me.RaisePropertyChanged("Task_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Individual_ID() As System.Nullable(Of System.Guid)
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Role_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Role_IDField
        End Get
        Set
            If (Me.Role_IDField.Equals(value) <> true) Then
                Me.Role_IDField = value
                Me.RaisePropertyChanged("Role_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property HoursProjected() As Decimal
        Get
            Return Me.HoursProjectedField
        End Get
        Set
            ' Decimal equality ignores scale. With 8.0 stored, assigning 8.00 counts as no change,
            ' so the field keeps 8.0 and its one-digit scale, which shows in the serialized text,
            ' and no event is raised.
            If (Me.HoursProjectedField.Equals(value) <> true) Then
                Me.HoursProjectedField = value
                Me.RaisePropertyChanged("HoursProjected")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property HoursActual() As Decimal
        Get
            Return Me.HoursActualField
        End Get
        Set
            If (Me.HoursActualField.Equals(value) <> true) Then
                Me.HoursActualField = value
                Me.RaisePropertyChanged("HoursActual")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Inherited() As System.Nullable(Of Boolean)
        Get
            Return Me.InheritedField
        End Get
        Set
            ' A three-state value: Nothing, True and False are all distinct. Going from Nothing to
            ' False raises "Inherited", while False over False does not.
            If (Me.InheritedField.Equals(value) <> true) Then
                Me.InheritedField = value
                Me.RaisePropertyChanged("Inherited")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property HoursActualRollup() As System.Nullable(Of Decimal)
        Get
            Return Me.HoursActualRollupField
        End Get
        Set
            ' Rollup hours are stored, not computed. Nothing here sums them from HoursActual or
            ' HoursProjected, so they change only when assigned or deserialized.
            If (Me.HoursActualRollupField.Equals(value) <> true) Then
                Me.HoursActualRollupField = value
                Me.RaisePropertyChanged("HoursActualRollup")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property HoursProjectedRollup() As System.Nullable(Of Decimal)
        Get
            Return Me.HoursProjectedRollupField
        End Get
        Set
            If (Me.HoursProjectedRollupField.Equals(value) <> true) Then
                Me.HoursProjectedRollupField = value
                Me.RaisePropertyChanged("HoursProjectedRollup")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me.CreatedField
        End Get
        Set
            ' The same Kind-blind Date comparison as in Group applies here, so only a change in
            ' ticks raises "Created".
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
    Public Property Group_Name() As String
        Get
            Return Me.Group_NameField
        End Get
        Set
            ' Group_Name and Individual_FullName are plain strings stored beside the IDs. Setting
            ' Individual_ID does not update Individual_FullName, and setting the name does not
            ' update the ID.
            If (Object.ReferenceEquals(Me.Group_NameField, value) <> true) Then
                Me.Group_NameField = value
                Me.RaisePropertyChanged("Group_Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property Individual_FullName() As String
        Get
            Return Me.Individual_FullNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Individual_FullNameField, value) <> true) Then
                Me.Individual_FullNameField = value
                Me.RaisePropertyChanged("Individual_FullName")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' A handler that throws propagates out of the setter that called this, after the new value has
    ''' already been stored.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
