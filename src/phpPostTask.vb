' Posts the name/value pairs in Data to URL on a background thread and reports the response text
' through Finished. A caller constructs it with the URL, fills Data, subscribes to Finished and
' calls execute. bgw_DoWork does the upload, and bgw_RunWorkerCompleted forwards its string
' result.
Imports System.ComponentModel
Imports System.Net
Imports System.Collections.Specialized
Imports System.Text

Public Class phpPostTask

    Public Property URL As String
    Public Property Data As New NameValueCollection

    Public WithEvents bgw As New BackgroundWorker

    Public Sub New(ScriptURL As String)
        URL = ScriptURL
    End Sub

    ''' <summary>
    ''' Must not be called again while a previous post is still running, because RunWorkerAsync
    ''' throws when the worker is busy.
    ''' </summary>
    Public Sub execute()
        bgw.RunWorkerAsync()
    End Sub

    Private Sub bgw_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgw.DoWork

        Dim PostClient As New WebClient
        Try
            e.Result = ASCIIEncoding.ASCII.GetString(PostClient.UploadValues(New Uri(URL), "POST", Data))
        Catch ex As Exception
            ' Failures become text starting with ERROR, so Finished receives a string instead of
            ' an exception.
            e.Result = "ERROR" & vbNewLine & vbNewLine & ex.Message
        Finally
            PostClient.Dispose()
        End Try

    End Sub

    Private Sub bgw_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted
        RaiseEvent Finished(e.Result.ToString)
    End Sub

    Public Event Finished(Result As String)

End Class
