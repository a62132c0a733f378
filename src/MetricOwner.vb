' Links one individual to one metric as a data contract. It carries the link's ID, the metric and
' individual Guids, the metric name, and the individual's first name, last name, full name and
' email as plain strings. Each setter stores a value and raises PropertyChanged with the
' property's name only when the value differs from the stored one. Individual_FullName is a field
' of its own and is not built from the first and last names, so changing those leaves it as it
' was. Unrecognised members from data-contract deserialization are kept in ExtensionData for
' reserialization.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="MetricOwner", [Namespace]:="http://col4.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Public Class MetricOwner
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Excluded from binary serialization; only the data-contract serializer fills it, through
    ''' ExtensionData.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets the binary formatter accept streams lacking this field or any below,
    ''' leaving defaults.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Not Nullable, unlike Metric_ID in MetricData, so an unset link holds Guid.Empty rather than
    ''' Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Metric_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Metric_NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_FirstNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_LastNameField As String
    
    ''' <summary>
    ''' Stored on its own; no code here keeps it in step with Individual_FirstName and
    ''' Individual_LastName.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_FullNameField As String
    
    ''' <summary>
    ''' The email is kept exactly as assigned; nothing checks its format.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Individual_EmailField As String
    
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
    ''' ID and Metric_ID have no Order and are written first, alphabetically, so Individual_ID at
    ''' Order 2 follows both.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            ' Guid.Equals compares values, so reassigning the same Guid raises no event.
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                Me.RaisePropertyChanged("ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Metric_ID() As System.Guid
        Get
            Return Me.Metric_IDField
        End Get
        Set
            If (Me.Metric_IDField.Equals(value) <> true) Then
                Me.Metric_IDField = value
                Me.RaisePropertyChanged("Metric_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Metric_Name() As String
        Get
            Return Me.Metric_NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Metric_NameField, value) <> true) Then
                Me.Metric_NameField = value
                Me.RaisePropertyChanged("Metric_Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property Individual_FirstName() As String
        Get
            Return Me.Individual_FirstNameField
        End Get
        Set
            ' Compared by reference: going from Nothing to an empty string raises the event, and
            ' so does an equal string in a new instance.
            If (Object.ReferenceEquals(Me.Individual_FirstNameField, value) <> true) Then
                Me.Individual_FirstNameField = value
                Me.RaisePropertyChanged("Individual_FirstName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property Individual_LastName() As String
        Get
            Return Me.Individual_LastNameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Individual_LastNameField, value) <> true) Then
                Me.Individual_LastNameField = value
                Me.RaisePropertyChanged("Individual_LastName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Individual_FullName() As String
        Get
            Return Me.Individual_FullNameField
        End Get
        Set
            ' Setting this alone leaves the first and last names untouched.
            If (Object.ReferenceEquals(Me.Individual_FullNameField, value) <> true) Then
                Me.Individual_FullNameField = value
                Me.RaisePropertyChanged("Individual_FullName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property Individual_Email() As String
        Get
            Return Me.Individual_EmailField
        End Get
        Set
            If (Object.ReferenceEquals(Me.Individual_EmailField, value) <> true) Then
                Me.Individual_EmailField = value
                Me.RaisePropertyChanged("Individual_Email")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Handlers receive this instance as sender and the property's name in the event arguments.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
