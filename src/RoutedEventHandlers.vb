''' <summary>
''' Handler signatures for two routed events, each taking the sender and typed arguments.
''' </summary>
Public Delegate Sub LoadItemsSourceRoutedEventHandler(ByVal sender As Object, ByVal e As LoadItemsSourceRoutedEventArgs)

''' <summary>
''' Its arguments expose the chosen record's Value.
''' </summary>
Public Delegate Sub RecordSelectedRoutedEventHandler(ByVal sender As Object, ByVal e As RecordSelectedRoutedEventArgs)
