' Defines a project record that the DataContractSerializer reads and writes, with each member a
' private field behind a public property. Every setter compares the incoming value with the stored
' one, stores it only when it differs, and then raises PropertyChanged so bound views refresh.
' Records nest into a tree: Tasks holds more Project instances and Tasks1 holds Task instances,
' each of which can carry children of its own. Unknown elements in an incoming payload are kept in
' ExtensionData and written back on the next serialization, so a round trip does not drop newer
' members.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization


''' <summary>
''' The contract name and namespace set the XML element name and namespace, and both must match the
''' peer exactly or no members are read. Serializable also enables formatter-based serialization,
''' which is where NonSerialized and OptionalField take effect. DebuggerStepThrough makes the
''' debugger step over these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Project", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Public Class Project
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized keeps unknown-member data out of formatter-based serialization, so it survives
    ''' only data-contract round trips.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField here and on every field below lets a formatter read an older stream that lacks
    ''' the field without failing; the field then keeps its default value.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ParentIDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Organization_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Status_IDField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ColorField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HoursActualField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private HoursProjectedField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StartDateProjectedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private StartDateActualField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EndDateProjectedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private EndDateActualField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SumHoursActualField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SumHoursProjectedField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Phase_IDField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TrackingLabelField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NearHighlightOverrideField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Status_NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Phase_NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TeamMembersField As String
    
    ''' <summary>
    ''' The rank members and level below are stored and raised like the rest; nothing in this class
    ''' derives them from Rank or from the tree shape.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private displayRankField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rankPathField As Binary
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rankOrderField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private levelField As Integer
    
    ''' <summary>
    ''' Child records of the same type, so a project can hold sub-projects to any depth.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksField() As Project
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Tasks1Field() As Task
    
    ''' <summary>
    ''' The serializer fills this during reading with members it has no field for and reads it back
    ''' when writing. The setter raises no change notification.
    ''' </summary>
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
            ' Guid.Equals compares by value, so assigning the Guid that is already stored stores
            ' nothing and raises no event.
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
            ' Nullable.Equals treats two Nothing values as equal, so Nothing over Nothing raises
            ' nothing, while Nothing over a Guid, or a Guid over Nothing, counts as a change.
            If (Me.ParentIDField.Equals(value) <> true) Then
                Me.ParentIDField = value
                Me.RaisePropertyChanged("ParentID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ID, ParentID and Site_ID carry no Order, so they are written first, sorted alphabetically.
    ''' The members with Order follow in ascending order, starting with Organization_ID at 3 and
    ''' ending with Tasks1 at 34.
    ''' </summary>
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
    ''' The element order on the wire is fixed by these Order values. A reader that enforces order
    ''' can skip an element that shows up out of sequence, so renumbering them changes the contract.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Organization_ID() As System.Guid
        Get
            Return Me.Organization_IDField
        End Get
        Set
            If (Me.Organization_IDField.Equals(value) <> true) Then
                Me.Organization_IDField = value
                Me.RaisePropertyChanged("Organization_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Status_ID() As System.Nullable(Of Integer)
        Get
            Return Me.Status_IDField
        End Get
        Set
            If (Me.Status_IDField.Equals(value) <> true) Then
                Me.Status_IDField = value
                Me.RaisePropertyChanged("Status_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' Strings are compared by reference, not by text. Assigning a different instance with
            ' the same characters counts as a change and raises the event, while Nothing over
            ' Nothing raises nothing.
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property Rank() As System.Nullable(Of Integer)
        Get
            Return Me.RankField
        End Get
        Set
            ' Nullable(Of Integer) compares by value, so setting Rank to 5 when it already holds 5
            ' raises nothing.
            If (Me.RankField.Equals(value) <> true) Then
                Me.RankField = value
                Me.RaisePropertyChanged("Rank")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property Color() As String
        Get
            Return Me.ColorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.ColorField, value) <> true) Then
                Me.ColorField = value
                Me.RaisePropertyChanged("Color")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
    Public Property HoursActual() As System.Nullable(Of Decimal)
        Get
            Return Me.HoursActualField
        End Get
        Set
            ' Decimal equality is numeric and ignores scale. Setting 1.00 when 1.0 is stored
            ' counts as equal, so the field keeps 1.0 and no event is raised.
            If (Me.HoursActualField.Equals(value) <> true) Then
                Me.HoursActualField = value
                Me.RaisePropertyChanged("HoursActual")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
    Public Property HoursProjected() As System.Nullable(Of Decimal)
        Get
            Return Me.HoursProjectedField
        End Get
        Set
            If (Me.HoursProjectedField.Equals(value) <> true) Then
                Me.HoursProjectedField = value
                Me.RaisePropertyChanged("HoursProjected")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property StartDateProjected() As System.Nullable(Of Date)
        Get
            Return Me.StartDateProjectedField
        End Get
        Set
            ' Date equality compares ticks and ignores Kind. Assigning the same instant with a
            ' different Kind (for example Utc over Local) counts as equal, so the old Kind is kept
            ' and no event fires.
            If (Me.StartDateProjectedField.Equals(value) <> true) Then
                Me.StartDateProjectedField = value
                Me.RaisePropertyChanged("StartDateProjected")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property StartDateActual() As System.Nullable(Of Date)
        Get
            Return Me.StartDateActualField
        End Get
        Set
            If (Me.StartDateActualField.Equals(value) <> true) Then
                Me.StartDateActualField = value
                Me.RaisePropertyChanged("StartDateActual")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property EndDateProjected() As System.Nullable(Of Date)
        Get
            Return Me.EndDateProjectedField
        End Get
        Set
            If (Me.EndDateProjectedField.Equals(value) <> true) Then
                Me.EndDateProjectedField = value
                Me.RaisePropertyChanged("EndDateProjected")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property EndDateActual() As System.Nullable(Of Date)
        Get
            Return Me.EndDateActualField
        End Get
        Set
            If (Me.EndDateActualField.Equals(value) <> true) Then
                Me.EndDateActualField = value
                Me.RaisePropertyChanged("EndDateActual")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
    Public Property Deleted() As Boolean
        Get
            Return Me.DeletedField
        End Get
        Set
            ' A non-nullable Boolean, so a payload without Deleted reads as False rather than as
            ' unknown.
            If (Me.DeletedField.Equals(value) <> true) Then
                Me.DeletedField = value
                Me.RaisePropertyChanged("Deleted")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
    Public Property DeletedByRef() As Boolean
        Get
            Return Me.DeletedByRefField
        End Get
        Set
            ' DeletedByRef is stored independently of Deleted; nothing in this class keeps the two
            ' flags consistent with each other.
            If (Me.DeletedByRefField.Equals(value) <> true) Then
                Me.DeletedByRefField = value
                Me.RaisePropertyChanged("DeletedByRef")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
    Public Property SumHoursActual() As System.Nullable(Of Decimal)
        Get
            Return Me.SumHoursActualField
        End Get
        Set
            ' These sums are stored exactly as supplied. The class does not total HoursActual
            ' across Tasks or Tasks1, so they go stale if children change locally.
            If (Me.SumHoursActualField.Equals(value) <> true) Then
                Me.SumHoursActualField = value
                Me.RaisePropertyChanged("SumHoursActual")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
    Public Property SumHoursProjected() As System.Nullable(Of Decimal)
        Get
            Return Me.SumHoursProjectedField
        End Get
        Set
            If (Me.SumHoursProjectedField.Equals(value) <> true) Then
                Me.SumHoursProjectedField = value
                Me.RaisePropertyChanged("SumHoursProjected")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
    Public Property Phase_ID() As System.Nullable(Of Integer)
        Get
            Return Me.Phase_IDField
        End Get
        Set
            If (Me.Phase_IDField.Equals(value) <> true) Then
                Me.Phase_IDField = value
                Me.RaisePropertyChanged("Phase_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
    Public Property CreatedBy() As System.Nullable(Of System.Guid)
        Get
            Return Me.CreatedByField
        End Get
        Set
            ' CreatedBy and UpdatedBy are nullable Guids, so an absent value is Nothing rather
            ' than Guid.Empty, and the same rule covers the audit dates.
            If (Me.CreatedByField.Equals(value) <> true) Then
                Me.CreatedByField = value
                Me.RaisePropertyChanged("CreatedBy")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>  _
    Public Property TrackingLabel() As String
        Get
            Return Me.TrackingLabelField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TrackingLabelField, value) <> true) Then
                Me.TrackingLabelField = value
                Me.RaisePropertyChanged("TrackingLabel")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>  _
    Public Property NearHighlightOverride() As System.Nullable(Of Integer)
        Get
            Return Me.NearHighlightOverrideField
        End Get
        Set
            ' Like the other nullable integers, this is compared by value, so only a real change
            ' of number, or a change to or from Nothing, raises the event.
            If (Me.NearHighlightOverrideField.Equals(value) <> true) Then
                Me.NearHighlightOverrideField = value
                Me.RaisePropertyChanged("NearHighlightOverride")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>  _
    Public Property Status_Name() As String
        Get
            Return Me.Status_NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Status_NameField, value) <> true) Then
                Me.Status_NameField = value
                Me.RaisePropertyChanged("Status_Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=27)>  _
    Public Property Phase_Name() As String
        Get
            Return Me.Phase_NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Phase_NameField, value) <> true) Then
                Me.Phase_NameField = value
                Me.RaisePropertyChanged("Phase_Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=28)>  _
    Public Property TeamMembers() As String
        Get
            Return Me.TeamMembersField
        End Get
        Set
            If (Object.ReferenceEquals(Me.TeamMembersField, value) <> true) Then
                Me.TeamMembersField = value
                Me.RaisePropertyChanged("TeamMembers")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=29)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=30)>  _
    Public Property rankPath() As Binary
        Get
            Return Me.rankPathField
        End Get
        Set
            ' rankPath is compared by reference, so changing content inside the existing object
            ' raises nothing; assign a new instance to notify listeners.
            If (Object.ReferenceEquals(Me.rankPathField, value) <> true) Then
                Me.rankPathField = value
                Me.RaisePropertyChanged("rankPath")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=31)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=32)>  _
    Public Property level() As Integer
        Get
            Return Me.levelField
        End Get
        Set
            ' A non-nullable Integer, so a missing level reads as 0 and cannot be told apart from
            ' an explicit 0.
            If (Me.levelField.Equals(value) <> true) Then
                Me.levelField = value
                Me.RaisePropertyChanged("level")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EmitDefaultValue false leaves a Nothing array out of the output entirely instead of writing
    ''' a nil element. An empty array is still written, so a reader sees Nothing for a leaf and an
    ''' empty array only when one was sent.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=33)>  _
    Public Property Tasks() As Project()
        Get
            Return Me.TasksField
        End Get
        Set
            ' Arrays are compared by reference, so replacing an element inside the current array,
            ' or assigning that same array again, raises nothing. A new array must be assigned for
            ' listeners to hear about it.
            If (Object.ReferenceEquals(Me.TasksField, value) <> true) Then
                Me.TasksField = value
                Me.RaisePropertyChanged("Tasks")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Holds Task children alongside the Project children in Tasks; the two arrays are kept and
    ''' serialized independently.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=34)>  _
    Public Property Tasks1() As Task()
        Get
            Return Me.Tasks1Field
        End Get
        Set
            ' Same reference rule as Tasks: changing elements in place is not reported.
            If (Object.ReferenceEquals(Me.Tasks1Field, value) <> true) Then
                Me.Tasks1Field = value
                Me.RaisePropertyChanged("Tasks1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Every property setter shown above raises this event, always after its field has been
    ''' updated. ExtensionData is the one property that never raises it.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that derived classes can raise the event too. The name passed must match the
    ''' property name exactly, including case, or bound views will not refresh.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raised synchronously on the calling thread, so handlers already see the new value. When
        ' no handler is attached, RaiseEvent does nothing.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
