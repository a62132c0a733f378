' Holds one record tying a basic role to a dialog as a data contract: two Guid keys, a
' description, a date, and the role's name and rank. Each property setter compares the new value
' with its backing field and, only when they differ, stores it and raises PropertyChanged with the
' property's name, so bound views refresh only on real changes. Members the data-contract
' serializer reads but does not recognise are kept in ExtensionData, so they are written back out
' when the object is serialized again. No value is validated; any Guid, date or string, including
' Nothing, is accepted.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="BasicRoleDialog", [Namespace]:="http://col4.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Public Class BasicRoleDialog
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized keeps the extension bag out of binary serialization through
    ''' SerializableAttribute; only the data-contract serializer fills it, through the ExtensionData
    ''' property.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets the binary formatter read a stream that lacks this field, leaving it at
    ''' Guid.Empty instead of failing; the same holds for each field below.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRole_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Dialog_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Dialog_DateField As Date
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRole_NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRole_RankField As String
    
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
    Public Property BasicRole_ID() As System.Guid
        Get
            Return Me.BasicRole_IDField
        End Get
        Set
            ' Guid.Equals compares the value, so assigning the Guid already held raises no event.
            If (Me.BasicRole_IDField.Equals(value) <> true) Then
                Me.BasicRole_IDField = value
                Me.RaisePropertyChanged("BasicRole_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Dialog_ID() As System.Guid
        Get
            Return Me.Dialog_IDField
        End Get
        Set
            If (Me.Dialog_IDField.Equals(value) <> true) Then
                Me.Dialog_IDField = value
                Me.RaisePropertyChanged("Dialog_ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Members without an Order, here the two IDs, are serialized first in alphabetical order, then
    ''' Order 2 through 5 follow in sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property Description() As String
        Get
            Return Me.DescriptionField
        End Get
        Set
            ' Strings are compared by reference, so a different String instance with the same text
            ' is still stored and still raises the event, while Nothing replaced by Nothing raises
            ' none.
            If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                Me.DescriptionField = value
                Me.RaisePropertyChanged("Description")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Dialog_Date() As Date
        Get
            Return Me.Dialog_DateField
        End Get
        Set
            ' Date.Equals compares ticks only, so a value that differs just in Kind counts as
            ' equal, is not stored, and raises no event.
            If (Me.Dialog_DateField.Equals(value) <> true) Then
                Me.Dialog_DateField = value
                Me.RaisePropertyChanged("Dialog_Date")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property BasicRole_Name() As String
        Get
            Return Me.BasicRole_NameField
        End Get
        Set
            If (Object.ReferenceEquals(Me.BasicRole_NameField, value) <> true) Then
                Me.BasicRole_NameField = value
                Me.RaisePropertyChanged("BasicRole_Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
    Public Property BasicRole_Rank() As String
        Get
            Return Me.BasicRole_RankField
        End Get
        Set
            If (Object.ReferenceEquals(Me.BasicRole_RankField, value) <> true) Then
                Me.BasicRole_RankField = value
                Me.RaisePropertyChanged("BasicRole_Rank")
            End If
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached; the name passed must match the
    ''' property's name exactly or bindings on it will not update.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
