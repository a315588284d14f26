'The error report panel that MyApplication lays over the main window after an unhandled error.
Public Class ErrorHandles
End Class
