''' ------------------------------------------------------------------------------------------------
''' <summary>
'''   Interaction logic for Window1.xaml</summary>
''' ------------------------------------------------------------------------------------------------
Partial Public Class Window1

#Region "Methods & Events"

  ''' <summary>
  ''' Raises GotFocus below, so the colour list opens as soon as the window loads.
  ''' </summary>
  Private Sub Window1_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
    Me.cboSolidBrushColors.ItemsSource = GetType(Media.Brushes).GetProperties()
    ' Set the focus on the combo box.
    Me.cboSolidBrushColors.Focus()
  End Sub

  ''' <summary>
  ''' Runs on every focus, so returning to the box reopens the list.
  ''' </summary>
  Private Sub cboSolidBrushColors_GotFocus(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles cboSolidBrushColors.GotFocus
    ' Display the drop down part of the combo box by default.
    Me.cboSolidBrushColors.IsDropDownOpen = True
  End Sub

  ' Pass the LoadItemsSource event off to the DataAccessLayer to do the work.
  Private Sub cboLastNameSearch_LoadItemsSource(ByVal sender As Object, ByVal e As WPFComboBoxAjaxStyle.LoadItemsSourceRoutedEventArgs) Handles cboLastNameSearch.LoadItemsSource
    ' Each search replaces the whole list rather than adding to it.
    Me.cboLastNameSearch.ItemsSource = DataAccessLayer.GetContactSearchResults(e.SearchString)
  End Sub

  ' When a Contact is selected as the combo box SelectedItem, pass the SelectedItem off 
  ' to the DataAccessLayer to fill in the form.
  Private Sub cboLastNameSearch_RecordSelected(ByVal sender As Object, ByVal e As WPFComboBoxAjaxStyle.RecordSelectedRoutedEventArgs) Handles cboLastNameSearch.RecordSelected
    ' CInt fails if e.Value is not numeric, and the new DataContext rebinds the whole form.
    Me.gridContactForm.DataContext = DataAccessLayer.GetContact(CInt(e.Value))
  End Sub

#End Region

End Class
