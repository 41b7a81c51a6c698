''' <summary>
''' One contact from Contacts.xml.
''' </summary>
Public Class Contact
  Public Property ContactID As Integer
  Public Property FirstName As String
  Public Property LastName As String
  Public Property EmailAddress As String
End Class
