''' <summary>
''' Handler signature for progress events: the raising object and a ProgressEventArgs.
''' </summary>
Public Delegate Sub ProgressEventHandler(ByVal sender As Object, ByVal e As ProgressEventArgs)
