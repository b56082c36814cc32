''' <summary>
''' Holds one account entry (number, first and last name, balance) as a serializable object; the
''' balance is stored as a Double but read and written as text through its property.
''' </summary>
<Serializable()> _
Public Class Record
    Private account As Integer
    Private firstName As String
    Private lastName As String
    Private balance As Double

  Public Sub New()
  End Sub

  ''' <summary>
  ''' Resets all four fields to the defaults that New already leaves them at.
  ''' </summary>
  Public Sub record()
    account = 0
    firstName = ""
    lastName = ""
    balance = 0
  End Sub

  Public Sub record(ByVal acct As Integer, ByVal first As String, _
      ByVal last As String, ByVal bal As Double)
    propertyAccount = acct
    propertyFirstName = first
    propertyLastName = last
    ' The balance passes through CStr and then CDbl, so its text form follows the current
    ' culture's number format.
    propertyBalance = CStr(bal)
  End Sub

  Property propertyAccount() As Integer
    Get
      Return account
    End Get

    Set(ByVal Value As Integer)
      account = Value
    End Set
  End Property

  Property propertyFirstName() As String
    Get
      Return firstName
    End Get

    Set(ByVal Value As String)
      firstName = Value
    End Set
  End Property
  Property propertyLastName() As String
    Get
      Return lastName
    End Get

    Set(ByVal Value As String)
      lastName = Value
    End Set
  End Property

  Property propertyBalance() As String
    Get
      Return CStr(balance)
    End Get
    Set(ByVal Value As String)
      ' CDbl throws on non-numeric text, which leaves the previous balance unchanged.
      balance = CDbl(Value)
    End Set
  End Property

  ReadOnly Property size() As Integer
    Get
      ' Fixed value that does not depend on the field contents.
      Return 250
    End Get
  End Property

End Class 'Record
