''' <summary>
''' Copies the first four command-line arguments into a Record's account, names and balance, then
''' prints them with its size; fewer than four arguments throw.
''' </summary>
Module Program
  Sub Main(ByVal args As String())
    Dim r As New Record()
    r.propertyAccount = args(0)
    r.propertyFirstName = args(1)
    r.propertyLastName = args(2)
    r.propertyBalance = args(3)
    Console.WriteLine("{0} {1} {2} {3} size {4}", r.propertyAccount, r.propertyFirstName, _
      r.propertyLastName, r.propertyBalance, r.size)
  End Sub
End Module 'Program
