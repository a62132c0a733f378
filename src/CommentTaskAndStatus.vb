
' Defines three data contract types, Comment, Task and Status, that DataContractSerializer reads
' and writes under the contract names in their attributes. The Serializable attribute also lets
' them pass through binary serialization. Each type keeps its values in private backing fields and
' exposes them through properties. A setter stores a value and raises PropertyChanged only when
' the new value differs from the stored one, which lets bound views refresh. Elements that arrive
' in incoming XML but match no member are kept in ExtensionData, so a read, edit and write round
' trip does not drop them. Task nests child Task objects in its Tasks array to form a tree, Status
' carries an array of Project, and none of the types validates or computes any value.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Comment", [Namespace]:="http://tasktracker.example/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class Comment
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Filled by the data contract serializer with elements it read but could not map to a member,
    ''' and re-emitted when the object is written again. NonSerialized makes binary serialization
    ''' skip it, so after a binary round trip it is Nothing.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets binary deserialization accept a stream that lacks this field and leave it
    ''' at its default. For this Guid the default is Guid.Empty, not Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Nullable, unlike Individual_ID below, so an absent user reads as Nothing and not as
    ''' Guid.Empty, and callers must check HasValue before reading Value.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private User_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PostField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private PostDateField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_FullNameField As String
    
    ''' <summary>
    ''' Plain Guid, so a comment whose XML lacks this element still reports Guid.Empty here, which
    ''' looks like a real value to code that does not check for it.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private User_NameField As String
    
    ''' <summary>
    ''' Browsable(False) hides this from property grids. Its setter assigns without comparing and
    ''' without raising PropertyChanged, unlike every data member below, so listeners are never told
    ''' when it changes.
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
    ''' A DataMember without Order is written before the ordered ones, and unordered members sort
    ''' alphabetically. The Comment element order is therefore ID, User_ID, then Post at 2 through
    ''' User_Name at 7, and reordering needs Order values, not a move in the source.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            ' Guid equality compares the whole value, so assigning the ID already held stores
            ' nothing and raises no event.
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property User_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.User_IDField
        End Get
        Set
            ' Nullable Equals treats Nothing against Nothing as equal and Nothing against any
            ' value as unequal. Clearing an empty User_ID is skipped, while setting it from
            ' Nothing to Guid.Empty still raises the event.
            If (Me.User_IDField.Equals(value) <> true) Then
                Me.User_IDField = value
                Me.RaisePropertyChanged("User_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Post() As String
        Get
            Return Me.PostField
        End Get
        Set
            ' Strings are compared by reference, not by text. A distinct string with the same
            ' characters, such as one just read back from a text box, is stored and raises
            ' PropertyChanged. Only the same instance, or Nothing over Nothing, is skipped.
            If (Object.ReferenceEquals(Me.PostField, value) <> true) Then
                Me.PostField = value
                Me.RaisePropertyChanged("Post")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property PostDate() As System.Nullable(Of Date)
        Get
            Return Me.PostDateField
        End Get
        Set
            ' Date equality compares ticks only and ignores Kind. A value with the same ticks but
            ' a different Kind counts as equal and is not stored, so the old Kind stays and is
            ' what gets serialized.
            If (Me.PostDateField.Equals(value) <> true) Then
                Me.PostDateField = value
                Me.RaisePropertyChanged("PostDate")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Individual_FullName() As String
        Get
            Return Me.Individual_FullNameField
        End Get
        Set
            ' Same reference rule as Post: an equal but separate string instance raises the event
            ' again.
            If (Object.ReferenceEquals(Me.Individual_FullNameField, value) <> true) Then
                Me.Individual_FullNameField = value
                Me.RaisePropertyChanged("Individual_FullName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Individual_ID() As System.Guid
        Get
            Return Me.Individual_IDField
        End Get
        Set
            ' Non-nullable, so there is no way to mark this as unknown; clearing it means
            ' assigning Guid.Empty, which raises the event only if a different Guid was held.
            If (Me.Individual_IDField.Equals(value) <> true) Then
                Me.Individual_IDField = value
                Me.RaisePropertyChanged("Individual_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property User_Name() As String
        Get
            Return Me.User_NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.User_NameField, value) <> true) Then
                Me.User_NameField = value
                Me.RaisePropertyChanged("User_Name")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Handlers run synchronously inside the setter, after the field is assigned, so a handler that
    ''' reads the property already sees the new value. An exception thrown by a handler leaves the
    ''' new value stored.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Builds the event arguments from the literal name each setter passes. Renaming a property
    ''' without changing its string makes listeners that filter by name miss the change. With no
    ''' subscribers, RaiseEvent does nothing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Task", [Namespace]:="http://tasktracker.example/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class Task
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same round-trip store as in Comment: not binary serialized, and not announced when replaced.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Nullable, so a task read without this element has Nothing here, while AncestorID and
    ''' Site_ID, plain Guids, fall back to Guid.Empty.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ParentIDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorIDField As System.Guid
    
    ''' <summary>
    ''' Nullable Integer: Nothing and 0 are distinct states, and switching between them raises
    ''' PropertyChanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Priority_IDField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ColorField As String
    
    ''' <summary>
    ''' The four hour fields are all Nullable Decimal, so an hour value that was never set stays
    ''' Nothing rather than 0.
    ''' </summary>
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
    
    ''' <summary>
    ''' The three Boolean flags default to False when absent, so a missing element cannot be told
    ''' apart from an explicit False.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MilestoneField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    ''' <summary>
    ''' The Sum fields are stored like any other value. Nothing in this class adds up HoursActual or
    ''' HoursProjected from Tasks, so they change only when assigned.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SumHoursActualField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private SumHoursProjectedField As System.Nullable(Of Decimal)
    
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
    Private PeopleResponsibleField As String
    
    ''' <summary>
    ''' An array of the enclosing type, so a Task can carry child tasks to any depth, each with its
    ''' own Tasks array. Serializing a tree writes every level.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TasksField() As Task
    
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
    ''' The three unordered members ID, ParentID and Site_ID are written first, alphabetically, and
    ''' AncestorID at Order 3 follows them.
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
    Public Property ParentID() As System.Nullable(Of System.Guid)
        Get
            Return Me.ParentIDField
        End Get
        Set
            ' Nullable equality as in Comment.User_ID: Nothing to Nothing is skipped, and Nothing
            ' to any Guid raises the event.
            If (Me.ParentIDField.Equals(value) <> true) Then
                Me.ParentIDField = value
                Me.RaisePropertyChanged("ParentID")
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property AncestorID() As System.Guid
        Get
            Return Me.AncestorIDField
        End Get
        Set
            ' A plain Guid comparison, so assigning Guid.Empty to a fresh task raises nothing,
            ' because the field already holds Guid.Empty.
            If (Me.AncestorIDField.Equals(value) <> true) Then
                Me.AncestorIDField = value
                Me.RaisePropertyChanged("AncestorID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Priority_ID() As System.Nullable(Of Integer)
        Get
            Return Me.Priority_IDField
        End Get
        Set
            If (Me.Priority_IDField.Equals(value) <> true) Then
                Me.Priority_IDField = value
                Me.RaisePropertyChanged("Priority_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' Reference comparison, so a rebuilt but identical name string still raises
            ' PropertyChanged.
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
            ' Rank is a Nullable Integer and compares by value: changing it from 3 to 3 is
            ' skipped, and changing it from Nothing to 0 is raised.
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
            ' Decimal equality compares the numeric value and ignores scale. With 1.5 held,
            ' assigning 1.50 counts as equal and is not stored, so 1.5 keeps its scale when
            ' serialized.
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
            ' Follows the same Decimal rule as HoursActual: 2 and 2.00 are treated as one value.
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
            ' The four date setters share the ticks-only comparison, so a change of Kind alone
            ' never reaches listeners or the field.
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
    Public Property Milestone() As Boolean
        Get
            Return Me.MilestoneField
        End Get
        Set
            ' Boolean Equals makes repeated assignment of the same flag a no-op with no event.
            If (Me.MilestoneField.Equals(value) <> true) Then
                Me.MilestoneField = value
                Me.RaisePropertyChanged("Milestone")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
    Public Property Deleted() As Boolean
        Get
            Return Me.DeletedField
        End Get
        Set
            ' Setting Deleted does nothing else here: child tasks in Tasks and DeletedByRef keep
            ' their values until assigned themselves.
            If (Me.DeletedField.Equals(value) <> true) Then
                Me.DeletedField = value
                Me.RaisePropertyChanged("Deleted")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
    Public Property SumHoursActual() As System.Nullable(Of Decimal)
        Get
            Return Me.SumHoursActualField
        End Get
        Set
            If (Me.SumHoursActualField.Equals(value) <> true) Then
                Me.SumHoursActualField = value
                Me.RaisePropertyChanged("SumHoursActual")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me.CreatedField
        End Get
        Set
            ' Created and Updated are ordinary members. No setter in this class stamps them, so
            ' they hold whatever the caller or the serializer assigns.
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
            ' Reference comparison again: an equal but separate label string raises the event.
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
            ' Nullable Integer, so Nothing and any number, 0 included, are distinct and switching
            ' between them is announced.
            If (Me.NearHighlightOverrideField.Equals(value) <> true) Then
                Me.NearHighlightOverrideField = value
                Me.RaisePropertyChanged("NearHighlightOverride")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>  _
    Public Property PeopleResponsible() As String
        Get
            Return Me.PeopleResponsibleField
        End Get
        Set
            ' PeopleResponsible is a single string, not a list, and the setter compares it by
            ' reference only.
            If (Object.ReferenceEquals(Me.PeopleResponsibleField, value) <> true) Then
                Me.PeopleResponsibleField = value
                Me.RaisePropertyChanged("PeopleResponsible")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EmitDefaultValue False omits the Tasks element when the field is Nothing. An empty array is
    ''' still written, so after a round trip Nothing and an empty array can differ.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=27)>  _
    Public Property Tasks() As Task()
        Get
            Return Me.TasksField
        End Get
        Set
            ' Only a different array reference counts as a change. Replacing an element in place,
            ' or editing a child task, raises nothing here, and child PropertyChanged events are
            ' not forwarded to this task's listeners.
            If (Object.ReferenceEquals(Me.TasksField, value) <> true) Then
                Me.TasksField = value
                Me.RaisePropertyChanged("Tasks")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Status", [Namespace]:="http://tasktracker.example/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class Status
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Round-trip store as in the other two types, hidden from binary serialization and from change
    ''' notification.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' An Integer key, unlike the Guid IDs of Comment and Task, so an absent element yields 0.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    ''' <summary>
    ''' A three-state flag: Nothing, False and True are distinct, and moving between any two of them
    ''' raises PropertyChanged.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ShowForIndField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Holds Project objects. The element type's members are not declared in this file, and the
    ''' setter below compares only the array reference.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ProjectsField() As Project
    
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
    ''' ID and Site_ID carry no Order, so they are written first, alphabetically, followed by Rank
    ''' at 2, Name at 3, ShowForInd at 4 and Projects at 5.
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
            ' Nullable Guid equality: clearing an already empty Site_ID is skipped.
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
            ' The reference rule again: an equal but separate name string is stored and announced.
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property ShowForInd() As System.Nullable(Of Boolean)
        Get
            Return Me.ShowForIndField
        End Get
        Set
            ' Nullable Boolean equality: False against Nothing is unequal, so clearing a False
            ' value raises the event.
            If (Me.ShowForIndField.Equals(value) <> true) Then
                Me.ShowForIndField = value
                Me.RaisePropertyChanged("ShowForInd")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing array is left out of the output, but an empty array is written as an empty
    ''' element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public Property Projects() As Project()
        Get
            Return Me.ProjectsField
        End Get
        Set
            ' Only reassigning the array is announced. Changes to its Project elements are not.
            If (Object.ReferenceEquals(Me.ProjectsField, value) <> true) Then
                Me.ProjectsField = value
                Me.RaisePropertyChanged("Projects")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' As in the other types: the name is a literal that must match the property, and the call is a
    ''' no-op without subscribers.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
