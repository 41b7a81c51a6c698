''' <summary>
''' For LoadItemsSource: the text typed so far.
''' </summary>
Public Class LoadItemsSourceRoutedEventArgs
  Inherits RoutedEventArgs
  Public Property SearchString As String
End Class

''' <summary>
''' For RecordSelected: the SelectedValue of the chosen record.
''' </summary>
Public Class RecordSelectedRoutedEventArgs
  Inherits RoutedEventArgs
  Public Property Value As Object
End Class
