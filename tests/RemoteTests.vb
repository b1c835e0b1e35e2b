Public Class RemoteTests
    Implements IDisposable

    ''' <summary>Each test leaves remote control off and its settings as they were.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         If CType(f.btn_Remote.Image, Bitmap).GetPixel(0, 0) = Simple_Script_Creator.My.Resources.remote_on.GetPixel(0, 0) Then f.btn_Remote.PerformClick()
                         With Simple_Script_Creator.My.Settings
                             .UseRemotePw = False
                             .WarnOnUnauthRemoteAttempt = False
                             .RemoteURL = "http://localhost:8088/remote.php"
                         End With
                     End Sub)
    End Sub

    Private Shared Sub Senden(befehl As String, script As String, passwort As String)
        Using web As New Net.WebClient
            web.UploadValues(Simple_Script_Creator.My.Settings.RemoteURL, New Specialized.NameValueCollection From {
                             {"pc", Environment.MachineName}, {"command", befehl}, {"script", script}, {"password", passwort}})
        End Using
    End Sub

    Private Shared Function Protokoll() As String
        Dim datei As String = Path.Combine(Application.UserAppDataPath, "log.txt")
        Return If(File.Exists(datei), File.ReadAllText(datei), "")
    End Function

    ''' <summary>A saved script with one long sleep, then another script chosen.</summary>
    Private Shared Sub Script_Mit_Pause(f As frm_Main, name As String)
        Script_Neu(f, name)
        Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = 30000)
        f.btn_SaveScript.PerformClick()
        Script_Neu(f, name & " 2")
    End Sub

    <Fact>
    Public Sub StartAndStopCommandsRunAndStopTheNamedScript()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Mit_Pause(f, "Fern")
                         Dim laufend As Integer = Simple_Script_Creator.My.Resources.status_running.GetPixel(0, 0).ToArgb
                         Senden("start", "Fern", "")
                         f.btn_Remote.PerformClick()
                         Warten(Function() f.Schritte.Count = 1 AndAlso Statusfarbe(f.Schritte(0)) = laufend)
                         Assert.Equal("Fern", f.cbb_Scripts.SelectedItem)
                         Senden("stop", "", "")
                         Warten(Function() Statusfarbe(f.Schritte(0)) <> laufend)
                     End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordRunsNothingAndWarns()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Mit_Pause(f, "Geschuetzt")
                         With Simple_Script_Creator.My.Settings
                             .UseRemotePw = True
                             .WarnOnUnauthRemoteAttempt = True
                         End With
                         Senden("start", "Geschuetzt", "falsch")
                         Mit_Dialogen(Sub() f.btn_Remote.PerformClick(), Antwort(DialogResult.OK))
                         Assert.Contains("wrong password", Gesehen.Last)
                         Assert.Equal("Geschuetzt 2", f.cbb_Scripts.SelectedItem)
                         Assert.Contains("wrong password: start Geschuetzt", Protokoll())
                     End Sub)
    End Sub

    <Fact>
    Public Sub ErrorReplyIsLoggedAndPollingGoesOn()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Simple_Script_Creator.My.Settings.RemoteURL = "http://localhost:1/remote.php"
                         Dim vorher As Integer = Text.RegularExpressions.Regex.Matches(Protokoll(), "Remote control \| ERROR").Count
                         f.btn_Remote.PerformClick()
                         Warten(Function() Text.RegularExpressions.Regex.Matches(Protokoll(), "Remote control \| ERROR").Count >= vorher + 2, 15)
                     End Sub)
    End Sub

    <Fact>
    Public Sub LinkButtonsAndBannerHandTheirAddressToTheBrowser()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Dim protokoll As String = Environment.GetEnvironmentVariable("STUB_LOG")
                         f.btn_YouTube2.PerformClick()
                         f.btn_Spenden.PerformClick()
                         Dim banner As Point = f.pb_Ad.PointToScreen(New Point(20, 20))
                         Process.Start("xdotool", String.Format("mousemove {0} {1} click 1", banner.X, banner.Y)).WaitForExit()
                         For Each adresse In {Simple_Script_Creator.My.Resources.UrlTutorial, Simple_Script_Creator.My.Resources.UrlDonate, Simple_Script_Creator.My.Resources.UrlAd}
                             Warten(Function() File.Exists(protokoll) AndAlso File.ReadAllText(protokoll).Contains("would open " & adresse))
                         Next
                     End Sub)
    End Sub
End Class
