' Describes one metric reading as a data contract: its own ID, the metric it belongs to, an
' optional decimal value and date, two deletion flags, the metric's name, and an archive ID and
' date. Each setter compares the new value with its backing field and, only when they differ,
' stores it and raises PropertyChanged with the property's name. Metric_ID, Value and Date are
' Nullable and can hold Nothing. Archive_ID and Archive_Date are not; when unset they stay at
' Guid.Empty and Date.MinValue. Unrecognised members read by the data-contract serializer are kept
' in ExtensionData and written back on reserialization.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="MetricData", [Namespace]:="http://col4.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Public Class MetricData
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Excluded from binary serialization; only the data-contract serializer fills it, through
    ''' ExtensionData.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets the binary formatter accept streams missing this field or any below,
    ''' leaving the default value.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Nullable, so a reading may name no metric; when unset it stays Nothing rather than
    ''' Guid.Empty.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Metric_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ValueField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Deleted and DeletedByRef are separate flags; nothing in this class sets one from the other.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Metric_NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Archive_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Archive_DateField As Date
    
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
    Public Property Metric_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Metric_IDField
        End Get
        Set
            ' Nullable Equals treats Nothing as equal to Nothing and unequal to any Guid, so
            ' clearing a set ID to Nothing stores it and raises the event.
            If (Me.Metric_IDField.Equals(value) <> true) Then
                Me.Metric_IDField = value
                Me.RaisePropertyChanged("Metric_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Value() As System.Nullable(Of Decimal)
        Get
            Return Me.ValueField
        End Get
        Set
            ' Decimal.Equals ignores scale: with 1.0 stored, assigning 1.00 compares equal, the
            ' field keeps 1.0 and no event fires, while going from Nothing to 0 does fire.
            If (Me.ValueField.Equals(value) <> true) Then
                Me.ValueField = value
                Me.RaisePropertyChanged("Value")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ID, Metric_ID and Value have no Order and are written first in that alphabetical order, then
    ''' Date at 3 through Archive_Date at 8.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property [Date]() As System.Nullable(Of Date)
        Get
            Return Me.DateField
        End Get
        Set
            If (Me.DateField.Equals(value) <> true) Then
                Me.DateField = value
                Me.RaisePropertyChanged("Date")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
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
    Public Property Metric_Name() As String
        Get
            Return Me.Metric_NameField
        End Get
        Set
            ' Compared by reference, so an equal string held in a new instance still raises the
            ' event.
            If (Object.ReferenceEquals(Me.Metric_NameField, value) <> true) Then
                Me.Metric_NameField = value
                Me.RaisePropertyChanged("Metric_Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
    Public Property Archive_ID() As System.Guid
        Get
            Return Me.Archive_IDField
        End Get
        Set
            If (Me.Archive_IDField.Equals(value) <> true) Then
                Me.Archive_IDField = value
                Me.RaisePropertyChanged("Archive_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property Archive_Date() As Date
        Get
            Return Me.Archive_DateField
        End Get
        Set
            ' Date.Equals compares ticks only, so a change of Kind alone is ignored.
            If (Me.Archive_DateField.Equals(value) <> true) Then
                Me.Archive_DateField = value
                Me.RaisePropertyChanged("Archive_Date")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Derived types can call this to signal changes; nothing is raised when no handler is
    ''' attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
