''' <summary>
''' Serves the contacts of Contacts.xml, which ships beside the program.
''' </summary>
Public Class DataAccessLayer

  ' Read once, on first use.
  Private Shared ReadOnly Contacts As List(Of Contact) = (
    From c In XElement.Load(IO.Path.Combine(AppContext.BaseDirectory, "Contacts.xml")).<Contact>
    Select New Contact With {.ContactID = CInt(c.@ContactID), .FirstName = c.@FirstName,
                             .LastName = c.@LastName, .EmailAddress = c.@EmailAddress}).ToList()

  Public Shared Function GetContactSearchResults(ByVal searchString As String) As List(Of Contact)
    Return Contacts.Where(Function(c) c.LastName.StartsWith(searchString, StringComparison.OrdinalIgnoreCase)).ToList()
  End Function

  Public Shared Function GetContact(ByVal contactID As Integer) As Contact
    Return Contacts.FirstOrDefault(Function(c) c.ContactID = contactID)
  End Function

End Class
