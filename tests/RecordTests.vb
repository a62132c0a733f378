''' <summary>
''' The two jobs that every record of the library does on its own: it tells a bound view of each
''' real edit, and it keeps what its contract does not know across a DataContractSerializer round
''' trip. Both run over every data contract in the library.
''' </summary>
Public Class RecordTests

    Private Shared ReadOnly Records As Type() = GetType(Site).Assembly.GetTypes().Where(Function(t) t.IsDefined(GetType(DataContractAttribute), False)).ToArray()

    <Fact>
    Public Sub EachRealEditIsToldOnceByItsPropertyName()
        Assert.Equal(24, Records.Length)
        For Each type In Records
            Dim record = Activator.CreateInstance(type)
            Dim told As New List(Of String)
            AddHandler DirectCast(record, INotifyPropertyChanged).PropertyChanged, Sub(sender, e) told.Add(type.Name & "." & e.PropertyName)
            For Each member In type.GetProperties().Where(Function(p) p.IsDefined(GetType(DataMemberAttribute), False))
                Dim value = SampleOf(member.PropertyType)
                told.Clear()
                member.SetValue(record, value)
                Assert.Equal({type.Name & "." & member.Name}, told)
                ' An equal Guid, Boolean or Nullable value arrives as a new box; a reference the same instance.
                member.SetValue(record, If(member.PropertyType.IsValueType, SampleOf(member.PropertyType), value))
                Assert.Equal({type.Name & "." & member.Name}, told)
                Assert.Equal(value, member.GetValue(record))
            Next
        Next
    End Sub

    <Fact>
    Public Sub AnElementTheContractDoesNotKnowSurvivesARoundTrip()
        For Each type In Records
            Dim contract = type.GetCustomAttribute(Of DataContractAttribute)()
            Dim serializer As New DataContractSerializer(type)
            Dim xml = String.Format("<{0} xmlns=""{1}""><Unknown>kept</Unknown></{0}>", contract.Name, contract.Namespace)
            Dim record = serializer.ReadObject(XmlReader.Create(New StringReader(xml)))
            Dim written As New StringBuilder()
            Using writer = XmlWriter.Create(written)
                serializer.WriteObject(writer, record)
            End Using
            Dim kept = XDocument.Parse(written.ToString()).Root.Element(XName.Get("Unknown", contract.Namespace))
            Assert.True(kept IsNot Nothing AndAlso kept.Value = "kept", type.Name & " dropped the unknown element: " & written.ToString())
        Next
    End Sub

    Private Shared Function SampleOf(type As Type) As Object
        type = If(Nullable.GetUnderlyingType(type), type)
        If type Is GetType(String) Then Return "sample"
        If type Is GetType(Guid) Then Return New Guid("0b5a6d1e-7a0c-4a4e-9a51-3c2f2f6f1e01")
        If type Is GetType(Boolean) Then Return True
        If type Is GetType(Date) Then Return New Date(2026, 3, 4, 5, 6, 7)
        If type.IsArray Then Return Array.CreateInstance(type.GetElementType(), 0)
        If type.IsValueType Then Return Convert.ChangeType(7, type)
        Return Activator.CreateInstance(type)
    End Function
End Class
