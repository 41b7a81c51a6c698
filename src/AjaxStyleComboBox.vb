''' <summary>
''' An editable combo box that asks its owner for the items that fit the typed text.
''' </summary>
Public Class AjaxStyleComboBox
  Inherits ComboBox

  Public Event LoadItemsSource As LoadItemsSourceRoutedEventHandler
  Public Event RecordSelected As RecordSelectedRoutedEventHandler

  Public Sub New()
    Me.IsEditable = True
    ' TextChanged bubbles up from the text box in the template.
    Me.AddHandler(Primitives.TextBoxBase.TextChangedEvent, New TextChangedEventHandler(AddressOf Me.Text_Changed))
  End Sub

  ''' <summary>
  ''' Typed text, not a chosen record's own, asks for a new list.
  ''' </summary>
  Private Sub Text_Changed(ByVal sender As Object, ByVal e As TextChangedEventArgs)
    If Me.SelectedItem Is Nothing Then
      RaiseEvent LoadItemsSource(Me, New LoadItemsSourceRoutedEventArgs With {.SearchString = Me.Text})
      Me.IsDropDownOpen = True
    End If
  End Sub

  Protected Overrides Sub OnSelectionChanged(ByVal e As SelectionChangedEventArgs)
    MyBase.OnSelectionChanged(e)
    If Me.SelectedItem IsNot Nothing Then
      RaiseEvent RecordSelected(Me, New RecordSelectedRoutedEventArgs With {.Value = Me.SelectedValue})
    End If
  End Sub

End Class
