' Defines two data contracts, Metric and PerformanceIndicator. Their instances are carried by the
' data contract serializer and, through the Serializable attribute, by runtime formatters as well.
' Each public property is backed by a private field. Reading returns the field. Writing compares
' the old and new values, assigns only when they differ, then passes the property's name to
' RaisePropertyChanged, which raises PropertyChanged so listeners can refresh. Unknown XML
' elements met while reading are kept in ExtensionData and written back out, so an instance read
' from a richer payload can be passed on without losing them. Metric also holds arrays of Metric,
' MetricData and MetricOwner, so one instance can carry a nested graph.
Option Strict On
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="Metric", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class Metric
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' NonSerialized keeps runtime formatters from writing this holder. The data contract
    ''' serializer fills and reads it through the ExtensionData property instead, so unknown
    ''' elements survive only an XML round trip, not a binary one.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    ''' <summary>
    ''' OptionalField lets a runtime formatter read a stream that lacks this field without throwing.
    ''' The field is then left at its type's default. Every backing field below carries the same
    ''' attribute for the same reason.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    ''' <summary>
    ''' Nullable, so having no parent is distinct from holding any Guid. Setting this to Nothing
    ''' when it is already Nothing raises no event, because two empty Nullables compare equal.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ParentIDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorTypeField As Integer
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorIDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private FormatField As String
    
    ''' <summary>
    ''' Deleted and DeletedByRef are independent flags. Each setter touches only its own field, so
    ''' setting one never changes or clears the other.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DeletedByRefField As Boolean
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ColorField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TColor1Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TColor2Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TColor3Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private TColor4Field As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Threshold1Field As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Threshold2Field As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Threshold3Field As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private CreatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private UpdatedByField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private ColorByValueField As System.Nullable(Of Boolean)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private AncestorNameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LatestDateField As System.Nullable(Of Date)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LatestValueField As System.Nullable(Of Decimal)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private OwnersField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LatestValueColorField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DisplayColorField As String
    
    ''' <summary>
    ''' displayRank is a String while Rank is a Nullable Integer. No setter in this class keeps the
    ''' two in step, and the same holds for displayColorRank.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private displayRankField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rankPathField As Binary
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private rankOrderField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private levelField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private displayColorRankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private LatestCommentField As String
    
    ''' <summary>
    ''' The array element type is Metric itself, so the serializer walks nested instances
    ''' recursively. If a Metric reaches itself through these arrays, the graph has a cycle, which
    ''' the data contract serializer rejects unless its settings preserve object references.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricsField() As Metric
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricDatasField() As MetricData
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private MetricOwnersField() As MetricOwner
    
    ''' <summary>
    ''' Hidden from property grids and designers, since the holder is opaque and only meaningful to
    ''' the serializer.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            ' No equality check and no event here. The serializer assigns this while reading.
            ' Setting it to Nothing discards the kept unknown elements from any later write of
            ' this instance.
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A DataMember without Order gets the default of -1, so ID, ParentID and Site_ID are written
    ''' before every ordered member, sorted among themselves by name. The element sequence is
    ''' therefore ID, ParentID, Site_ID, then AncestorType at Order 3. The element name is the
    ''' property name because Name is not given.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            ' Guid.Equals compares the value, not the instance. Assigning an equal Guid parsed
            ' from a different string leaves the field alone and raises nothing.
            If (Me.IDField.Equals(value) <> true) Then
                Me.IDField = value
                ' The field is assigned before the event, so handlers that read ID back see the
                ' new value. If a handler throws, the new value stays stored and the exception
                ' escapes this setter.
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
            ' Nullable Equals trace: field Nothing and value Nothing gives True, so nothing
            ' happens. Field holding a Guid and value Nothing gives False, so the field is cleared
            ' and ParentID is raised.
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
    
    ''' <summary>
    ''' A plain Integer with no range check, so any Int32 the caller or the payload supplies is
    ''' stored as is.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property AncestorType() As Integer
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
    Public Property AncestorID() As System.Guid
        Get
            Return Me.AncestorIDField
        End Get
        Set
            If (Me.AncestorIDField.Equals(value) <> true) Then
                Me.AncestorIDField = value
                Me.RaisePropertyChanged("AncestorID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Trace: Rank is Nothing and 5 is assigned, so Equals is False, 5 is stored and Rank is
    ''' raised. Assigning 5 again finds Equals True and does nothing. Assigning Nothing afterwards
    ''' clears it and raises once more.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
    Public Property Name() As String
        Get
            Return Me.NameField
        End Get
        Set
            ' Strings are compared by reference, not by text. A string with the same characters
            ' but a different instance, such as one built by concatenation, is still stored and
            ' still raises Name. Only the very same instance, or Nothing over Nothing, is skipped.
            If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                Me.NameField = value
                Me.RaisePropertyChanged("Name")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
    Public Property Format() As String
        Get
            Return Me.FormatField
        End Get
        Set
            If (Object.ReferenceEquals(Me.FormatField, value) <> true) Then
                Me.FormatField = value
                Me.RaisePropertyChanged("Format")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
    Public Property Color() As String
        Get
            Return Me.ColorField
        End Get
        Set
            ' No format check is made. Any string, including Nothing, is stored as the color, and
            ' the same applies to TColor1 through TColor4.
            If (Object.ReferenceEquals(Me.ColorField, value) <> true) Then
                Me.ColorField = value
                Me.RaisePropertyChanged("Color")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
    Public Property TColor1() As String
        Get
            Return Me.TColor1Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.TColor1Field, value) <> true) Then
                Me.TColor1Field = value
                Me.RaisePropertyChanged("TColor1")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property TColor2() As String
        Get
            Return Me.TColor2Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.TColor2Field, value) <> true) Then
                Me.TColor2Field = value
                Me.RaisePropertyChanged("TColor2")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property TColor3() As String
        Get
            Return Me.TColor3Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.TColor3Field, value) <> true) Then
                Me.TColor3Field = value
                Me.RaisePropertyChanged("TColor3")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
    Public Property TColor4() As String
        Get
            Return Me.TColor4Field
        End Get
        Set
            If (Object.ReferenceEquals(Me.TColor4Field, value) <> true) Then
                Me.TColor4Field = value
                Me.RaisePropertyChanged("TColor4")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
    Public Property Threshold1() As System.Nullable(Of Decimal)
        Get
            Return Me.Threshold1Field
        End Get
        Set
            ' Decimal.Equals compares numeric value and ignores scale. With 1.0 stored, assigning
            ' 1.00 compares equal, so no event fires and the field keeps 1.0 with its original
            ' scale. The same rule applies to Threshold2, Threshold3 and LatestValue.
            If (Me.Threshold1Field.Equals(value) <> true) Then
                Me.Threshold1Field = value
                Me.RaisePropertyChanged("Threshold1")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
    Public Property Threshold2() As System.Nullable(Of Decimal)
        Get
            Return Me.Threshold2Field
        End Get
        Set
            If (Me.Threshold2Field.Equals(value) <> true) Then
                Me.Threshold2Field = value
                Me.RaisePropertyChanged("Threshold2")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
    Public Property Threshold3() As System.Nullable(Of Decimal)
        Get
            Return Me.Threshold3Field
        End Get
        Set
            If (Me.Threshold3Field.Equals(value) <> true) Then
                Me.Threshold3Field = value
                Me.RaisePropertyChanged("Threshold3")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
    Public Property Created() As System.Nullable(Of Date)
        Get
            Return Me.CreatedField
        End Get
        Set
            ' Date.Equals compares ticks only and ignores Kind. Assigning the same instant marked
            ' Utc over one marked Local raises nothing and keeps the old Kind. The same applies to
            ' Updated and LatestDate.
            If (Me.CreatedField.Equals(value) <> true) Then
                Me.CreatedField = value
                Me.RaisePropertyChanged("Created")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>  _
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
    
    ''' <summary>
    ''' Three states are possible: Nothing, True and False. Each move between two different states
    ''' stores the value and raises ColorByValue exactly once.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>  _
    Public Property ColorByValue() As System.Nullable(Of Boolean)
        Get
            Return Me.ColorByValueField
        End Get
        Set
            If (Me.ColorByValueField.Equals(value) <> true) Then
                Me.ColorByValueField = value
                Me.RaisePropertyChanged("ColorByValue")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>  _
    Public Property AncestorName() As String
        Get
            Return Me.AncestorNameField
        End Get
        Set
            ' AncestorName is stored apart from AncestorID and AncestorType. Changing one of them
            ' here leaves the others as they were.
            If (Object.ReferenceEquals(Me.AncestorNameField, value) <> true) Then
                Me.AncestorNameField = value
                Me.RaisePropertyChanged("AncestorName")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>  _
    Public Property LatestDate() As System.Nullable(Of Date)
        Get
            Return Me.LatestDateField
        End Get
        Set
            If (Me.LatestDateField.Equals(value) <> true) Then
                Me.LatestDateField = value
                Me.RaisePropertyChanged("LatestDate")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>  _
    Public Property LatestValue() As System.Nullable(Of Decimal)
        Get
            Return Me.LatestValueField
        End Get
        Set
            If (Me.LatestValueField.Equals(value) <> true) Then
                Me.LatestValueField = value
                Me.RaisePropertyChanged("LatestValue")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=27)>  _
    Public Property Owners() As String
        Get
            Return Me.OwnersField
        End Get
        Set
            ' Owners is a single String, separate from the MetricOwners array. Neither setter
            ' updates the other.
            If (Object.ReferenceEquals(Me.OwnersField, value) <> true) Then
                Me.OwnersField = value
                Me.RaisePropertyChanged("Owners")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=28)>  _
    Public Property LatestValueColor() As String
        Get
            Return Me.LatestValueColorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.LatestValueColorField, value) <> true) Then
                Me.LatestValueColorField = value
                Me.RaisePropertyChanged("LatestValueColor")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=29)>  _
    Public Property DisplayColor() As String
        Get
            Return Me.DisplayColorField
        End Get
        Set
            If (Object.ReferenceEquals(Me.DisplayColorField, value) <> true) Then
                Me.DisplayColorField = value
                Me.RaisePropertyChanged("DisplayColor")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=30)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=31)>  _
    Public Property rankPath() As Binary
        Get
            Return Me.rankPathField
        End Get
        Set
            ' The check is by reference. Assigning a different Binary object with the same
            ' contents still stores it and raises rankPath.
            If (Object.ReferenceEquals(Me.rankPathField, value) <> true) Then
                Me.rankPathField = value
                Me.RaisePropertyChanged("rankPath")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=32)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=33)>  _
    Public Property level() As System.Nullable(Of Integer)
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=34)>  _
    Public Property displayColorRank() As System.Nullable(Of Integer)
        Get
            Return Me.displayColorRankField
        End Get
        Set
            If (Me.displayColorRankField.Equals(value) <> true) Then
                Me.displayColorRankField = value
                Me.RaisePropertyChanged("displayColorRank")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=35)>  _
    Public Property LatestComment() As String
        Get
            Return Me.LatestCommentField
        End Get
        Set
            If (Object.ReferenceEquals(Me.LatestCommentField, value) <> true) Then
                Me.LatestCommentField = value
                Me.RaisePropertyChanged("LatestComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' With EmitDefaultValue false, a Nothing array is left out of the output entirely, while an
    ''' empty array is still written as an empty element. When the element is absent on reading, the
    ''' field stays Nothing, so callers must allow for Nothing as well as an empty array.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=36)>  _
    Public Property Metrics() As Metric()
        Get
            Return Me.MetricsField
        End Get
        Set
            ' The getter hands out the stored array itself. Replacing an element in place changes
            ' this instance's data without passing through this setter, so no PropertyChanged is
            ' raised. Only assigning a different array object raises Metrics.
            If (Object.ReferenceEquals(Me.MetricsField, value) <> true) Then
                Me.MetricsField = value
                Me.RaisePropertyChanged("Metrics")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=37)>  _
    Public Property MetricDatas() As MetricData()
        Get
            Return Me.MetricDatasField
        End Get
        Set
            ' Same reference rule as Metrics: reassigning the same array object after editing it
            ' raises nothing.
            If (Object.ReferenceEquals(Me.MetricDatasField, value) <> true) Then
                Me.MetricDatasField = value
                Me.RaisePropertyChanged("MetricDatas")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=38)>  _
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
    
    ''' <summary>
    ''' When no handler is attached, RaiseEvent does nothing, so setters cost only the comparison
    ''' and the assignment.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter funnels through here. Listeners match by the string passed in, so it must equal
    ''' the property name exactly. A misspelt name would raise an event no binding recognizes.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A new args object is built per call with Me as sender. Handlers run synchronously on the
        ' caller's thread, in the order they were attached.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="PerformanceIndicator", [Namespace]:="http://telrovan.com/api/alpha/2"),  _
 System.SerializableAttribute()>  _
Partial Public Class PerformanceIndicator
    Inherits Object
    Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same role as in Metric. Each class keeps its own holder, so unknown elements read into one
    ''' instance stay with that instance.
    ''' </summary>
    <System.NonSerializedAttribute()>  _
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private IDField As System.Guid
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private Site_IDField As System.Guid
    
    ''' <summary>
    ''' Nullable, unlike BasicRole_Name, BasicRole_PercentTime and BasicRole_Rank. Setting this to
    ''' Nothing does not clear those three, which keep whatever was last assigned.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRole_IDField As System.Nullable(Of System.Guid)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private RankField As System.Nullable(Of Integer)
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private NameField As String
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private DescriptionField As String
    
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
    Private BasicRole_NameField As String
    
    ''' <summary>
    ''' A Byte holds only 0 through 255, so that is the whole range this field can store.
    ''' </summary>
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRole_PercentTimeField As Byte
    
    <System.Runtime.Serialization.OptionalFieldAttribute()>  _
    Private BasicRole_RankField As Integer
    
    ''' <summary>
    ''' Hidden from property grids for the same reason as in Metric.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set
            ' Assigned without comparison or event, as in Metric.
            Me.extensionDataField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ID and Site_ID have no Order, so they are written first, sorted by name, ahead of
    ''' BasicRole_ID at Order 2.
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
    ''' Order 2 places this right after the two unordered members. The numbers here are separate
    ''' from those in Metric, since each contract has its own sequence.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
    Public Property BasicRole_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.BasicRole_IDField
        End Get
        Set
            If (Me.BasicRole_IDField.Equals(value) <> true) Then
                Me.BasicRole_IDField = value
                Me.RaisePropertyChanged("BasicRole_ID")
            End If
        End Set
    End Property
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
    Public Property Rank() As System.Nullable(Of Integer)
        Get
            Return Me.RankField
        End Get
        Set
            ' Same Nullable trace as Metric.Rank: only a move between Nothing and a number, or
            ' between two different numbers, stores the value and raises Rank.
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
            ' Compared by reference like Metric.Name, so an equal string held in a different
            ' instance still raises Name.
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
    ''' Here Updated at Order 8 is written before Created at Order 10, the reverse of Metric, where
    ''' Created is 19 and Updated is 21. Element order on the wire follows these numbers, not the
    ''' order the fields are declared in.
    ''' </summary>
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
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
    
    <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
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
    
    ''' <summary>
    ''' Trace: assigning 150 stores 150 and raises once. CByte(300) throws OverflowException before
    ''' this setter is ever entered. Under Option Strict an Integer cannot be passed here without
    ''' such an explicit conversion.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
    Public Property BasicRole_PercentTime() As Byte
        Get
            Return Me.BasicRole_PercentTimeField
        End Get
        Set
            ' Byte.Equals compares values, so assigning the held percentage again is a no-op.
            If (Me.BasicRole_PercentTimeField.Equals(value) <> true) Then
                Me.BasicRole_PercentTimeField = value
                Me.RaisePropertyChanged("BasicRole_PercentTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' BasicRole_Rank is a plain Integer while Rank above is Nullable. Any missing value therefore
    ''' shows up here as the Integer default rather than as Nothing, and the two ranks are never
    ''' synchronized.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
    Public Property BasicRole_Rank() As Integer
        Get
            Return Me.BasicRole_RankField
        End Get
        Set
            If (Me.BasicRole_RankField.Equals(value) <> true) Then
                Me.BasicRole_RankField = value
                Me.RaisePropertyChanged("BasicRole_Rank")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same event contract as Metric: with no handler attached, raising it does nothing.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same funnel as in Metric. Names passed by the setters above match their property names
    ''' exactly, which listeners rely on.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raised after the field has been updated, so a handler reading the property gets the new
        ' value.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
