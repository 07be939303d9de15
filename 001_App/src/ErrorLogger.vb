''' <summary>
''' The form's catch blocks pass this class the startup folder, the exception text and the log file
''' name.
''' </summary>
Public Class ErrorLogger

End Class
