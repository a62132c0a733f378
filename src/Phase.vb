' Describes a phase as a data contract with an integer ID, an optional site Guid, a name, an
' optional integer rank and an array of Project records. Each setter stores a value and raises
' PropertyChanged only when it differs from the one held. Projects is compared by reference, so
' only assigning a different array raises the event; changing elements inside the held array
' raises nothing. When Projects is Nothing it is left out of the serialized output.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Phase", [Namespace]:="http://col4.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Public Class Phase
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Excluded from binary serialization; the data-contract serializer fills it through
    ''' ExtensionData.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' An Integer key, defaulting to 0 when unset, unlike the Guid keys of the other records;
    ''' OptionalField here and below lets binary deserialization proceed when a field is absent.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    ''' <summary>
    ''' Nullable, so Nothing and 0 differ: changing Nothing to 0 stores the value and raises the
    ''' event.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The getter returns this array itself, not a copy, so edits made through it change this
    ''' object without any event.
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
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
    
    ''' <summary>
    ''' EmitDefaultValue false omits the member only when the array is Nothing; an empty array is
    ''' still written.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
    Public Property Projects() As Project()
        Get
            Return Me.ProjectsField
        End Get
        Set
            ' Reference comparison: reassigning the same array instance, even after editing its
            ' elements, raises no event.
            If (Object.ReferenceEquals(Me.ProjectsField, value) <> true) Then
                Me.ProjectsField = value
                Me.RaisePropertyChanged("Projects")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Does nothing when no handler is attached; derived types may call it too.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
