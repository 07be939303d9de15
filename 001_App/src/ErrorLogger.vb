''' <summary>
''' The form's catch blocks pass this class the startup folder, the exception text and the log file
''' name.
''' </summary>
Public Class ErrorLogger

    ''' <summary>
    ''' Appends the text to the log file in the given folder.
    ''' </summary>
    Public Shared Sub WriteLog(ByVal folder As String, ByVal text As String, ByVal fileName As String)
        System.IO.File.AppendAllText(System.IO.Path.Combine(folder, fileName), text & AppConstants.NewLine)
    End Sub

End Class
