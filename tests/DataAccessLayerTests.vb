''' <summary>
''' DataAccessLayer as Window1 calls it, on the shipped Contacts.xml.
''' </summary>
Public Class DataAccessLayerTests

  ' Ignores case, and matches the start of the last name only.
  <Fact>
  Public Sub SearchGivesTheContactsWhoseLastNameStartsSo()
    Assert.Equal({1, 2}, DataAccessLayer.GetContactSearchResults("smi").Select(Function(c) c.ContactID))
    Assert.Empty(DataAccessLayer.GetContactSearchResults("son"))
  End Sub

  <Fact>
  Public Sub GetContactGivesThatContactsFields()
    Dim c = DataAccessLayer.GetContact(3)
    Assert.Equal({"Mary", "Jones", "mary@example.com"}, {c.FirstName, c.LastName, c.EmailAddress})
  End Sub

End Class
