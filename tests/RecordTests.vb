''' <summary>
''' Tests Record with xUnit facts; xUnit creates a new instance per test, so the constructor refills
''' r with the same sample values each time. AssertFilled holds those expected values, with balance
''' compared as text, for both the fill check and a DataContractSerializer round trip whose stream
''' is rewound before reading. Other facts cover clearing through the parameterless record call, and
''' an empty balance that throws without changing the previous value.
''' </summary>
Public Class RecordTests
  Private r As New Record()

  Public Sub New()
    r.record(100, "Nancy", "Brown", -24.54)
  End Sub

  Private Sub AssertFilled(ByVal x As Record)
    Assert.Equal(100, x.propertyAccount)
    Assert.Equal("Nancy", x.propertyFirstName)
    Assert.Equal("Brown", x.propertyLastName)
    Assert.Equal("-24.54", x.propertyBalance)
  End Sub

  <Fact()> Public Sub FillsRecord()
    AssertFilled(r)
    Assert.Equal(250, r.size)
  End Sub

  <Fact()> Public Sub ClearsRecord()
    r.record()
    Assert.Equal(0, r.propertyAccount)
    Assert.Equal("", r.propertyFirstName)
    Assert.Equal("", r.propertyLastName)
    Assert.Equal("0", r.propertyBalance)
  End Sub

  <Fact()> Public Sub EditsBalanceAsText()
    r.propertyBalance = "12.5"
    Assert.Equal("12.5", r.propertyBalance)
    Assert.Throws(Of InvalidCastException)(Sub() r.propertyBalance = "")
    Assert.Equal("12.5", r.propertyBalance)
  End Sub

  <Fact()> Public Sub PersistsRecord()
    Dim s As New Runtime.Serialization.DataContractSerializer(GetType(Record))
    Dim m As New IO.MemoryStream()
    s.WriteObject(m, r)
    m.Position = 0
    Dim c As Record = s.ReadObject(m)
    AssertFilled(c)
  End Sub
End Class 'RecordTests
