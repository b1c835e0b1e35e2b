Module mdl_Log
    ''' <summary>
    ''' Appends a dated line to log.txt in the program's user-data folder.
    ''' </summary>
    Public Sub Log_WriteLine(title As String, message As String)
        Dim zeile As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " | " & title & " | " & message.Replace(vbNewLine, " ").Replace(vbLf, " ")
        File.AppendAllText(Path.Combine(Application.UserAppDataPath, "log.txt"), zeile & Environment.NewLine)
    End Sub
End Module
