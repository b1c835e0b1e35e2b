''' <summary>
''' Drives the main window through whole script runs on the shared form thread and judges each step
''' by the top-left pixel colour of its status image, compared with the four colours read once from
''' the status resources. Each test builds a new script with Script_Neu and Schritt_Hinzufügen,
''' starts it by button, menu item, hotkey or preview, and then polls with Warten while the form
''' keeps handling events. Effects outside the form are read from files: the log named by STUB_LOG,
''' the SMTP log named by SMTP_LOG, a temp counter file and the program's log.txt.
''' </summary>
Public Class RunTests
    ''' <summary>
    ''' Only the top-left pixel of each status image is compared, so the four status resources must
    ''' differ in that one pixel; Statusfarbe reads the same pixel from a step's current image.
    ''' </summary>
    Private Shared ReadOnly Erledigt As Integer = Simple_Script_Creator.My.Resources.status_done.GetPixel(0, 0).ToArgb
    Private Shared ReadOnly Wartend As Integer = Simple_Script_Creator.My.Resources.status_waiting.GetPixel(0, 0).ToArgb
    Private Shared ReadOnly Laufend As Integer = Simple_Script_Creator.My.Resources.status_running.GetPixel(0, 0).ToArgb
    Private Shared ReadOnly Fehler As Integer = Simple_Script_Creator.My.Resources.status_failed.GetPixel(0, 0).ToArgb

    ''' <summary>
    ''' Returns the whole log named by STUB_LOG, or an empty string while the file is absent; an
    ''' unset variable also gives an empty string, because File.Exists is false for a null path.
    ''' </summary>
    Private Shared Function Stubprotokoll() As String
        Dim datei As String = Environment.GetEnvironmentVariable("STUB_LOG")
        Return If(File.Exists(datei), File.ReadAllText(datei), "")
    End Function

    ''' <summary>
    ''' Writes inhalt as a shell script to a new temp file and makes it executable, so a run step
    ''' can start it as a program path; chmod is awaited so the file is executable before its path
    ''' is returned.
    ''' </summary>
    Private Shared Function Ausführbar(inhalt As String) As String
        Dim datei As String = Path.GetTempFileName()
        ' The shebang makes the system run the file with sh, and vbLf keeps Unix line endings.
        File.WriteAllText(datei, "#!/bin/sh" & vbLf & inhalt & vbLf)
        Process.Start("chmod", "+x " & datei).WaitForExit()
        Return datei
    End Function

    ''' <summary>
    ''' A two-step run without looping must turn both steps to the done colour and fill the bar to
    ''' 2, then do both finish actions: the shutdown call seen in the stub log and the mail whose
    ''' subject reaches the SMTP log.
    ''' </summary>
    <Fact>
    Public Sub RunMarksEveryStepDoneFillsProgressMailsAndShutsDown()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Lauf")
                         Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = 100)
                         Schritt_Hinzufügen(f, f.tp_note, Sub() f.tb_Note.Text = "fertig")
                         f.rbtn_DontLoop.Checked = True
                         f.chb_ShutdownOnFinish.Checked = True
                         f.chb_MailOnFinish.Checked = True
                         ' A fresh Guid makes the subject unique, so a mail from an earlier test
                         ' cannot satisfy the SMTP log check below.
                         Dim betreff As String = "Fertig " & Guid.NewGuid.ToString
                         Mail_Ausfüllen(Simple_Script_Creator.My.MyProject.Forms.frm_Settings, betreff)
                         ' Only log text past this length counts, so shutdown entries from earlier
                         ' tests are ignored; for example a 40-character log is searched from
                         ' index 40 on.
                         Dim vorher As Integer = Stubprotokoll().Length
                         f.btn_RunScript.PerformClick()
                         Warten(Function() f.Schritte.All(Function(s) Statusfarbe(s) = Erledigt))
                         ' Two steps were added, so after the run the bar's value is 2, and that
                         ' must also be its maximum.
                         Assert.Equal(2, f.prgrb_Steps.Value)
                         Assert.Equal(f.prgrb_Steps.Maximum, f.prgrb_Steps.Value)
                         Warten(Function() Stubprotokoll().Substring(vorher).Contains("shutdown stand-in"))
                         Warten(Function() File.ReadAllText(Environment.GetEnvironmentVariable("SMTP_LOG")).Contains(betreff))
                     End Sub)
    End Sub

    ''' <summary>
    ''' With a loop count of 3, the run step's script adds one line to the counter file on each
    ''' pass, so three lines are expected, and the extra wait shows that no fourth pass follows.
    ''' </summary>
    <Fact>
    Public Sub LoopRunsTheGivenNumberOfTimesAndRunStartsAProgram()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Dim zähler As String = Path.GetTempFileName()
                         Script_Neu(f, "Dreimal")
                         ' The script appends with >>, so each execution adds exactly one line to
                         ' the counter file.
                         Schritt_Hinzufügen(f, f.tp_run, Sub() f.tb_AppPath.Text = Ausführbar("echo x >> " & zähler))
                         Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = 200)
                         f.rbtn_LoopXTimes.Checked = True
                         f.nud_LoopXTimes.Value = 3
                         f.tsmi_ScriptAusführen.PerformClick()
                         Warten(Function() File.ReadAllLines(zähler).Length = 3)
                         ' Waits a further second; with a 200 ms sleep per pass, a fourth pass
                         ' would have added a line by then.
                         Dim ende As Date = Date.Now.AddSeconds(1)
                         Warten(Function() Date.Now > ende)
                         Assert.Equal(3, File.ReadAllLines(zähler).Length)
                     End Sub)
    End Sub

    ''' <summary>
    ''' With endless looping and a 30-second sleep, Stop must put the running sleep back to waiting
    ''' within one second and leave the note waiting, and the shutdown finish action must not run,
    ''' so the stub log keeps its length.
    ''' </summary>
    <Fact>
    Public Sub StopEndsASleepAtOnceWithoutFinishActions()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Lange")
                         Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = 30000)
                         Schritt_Hinzufügen(f, f.tp_note)
                         f.rbtn_Loop.Checked = True
                         f.chb_ShutdownOnFinish.Checked = True
                         Dim vorher As Integer = Stubprotokoll().Length
                         f.btn_RunScript.PerformClick()
                         Warten(Function() Statusfarbe(f.Schritte(0)) = Laufend)
                         f.btn_StopScript.PerformClick()
                         ' The one-second limit is far below the 30-second sleep, so passing it
                         ' shows that the sleep was cut short and did not finish.
                         Warten(Function() Statusfarbe(f.Schritte(0)) = Wartend, 1)
                         Assert.Equal(Wartend, Statusfarbe(f.Schritte(1)))
                         ' Half a second more gives a late shutdown call time to reach the stub
                         ' log before its length is compared.
                         Dim ende As Date = Date.Now.AddMilliseconds(500)
                         Warten(Function() Date.Now > ende)
                         Assert.Equal(vorher, Stubprotokoll().Length)
                     End Sub)
    End Sub

    ''' <summary>
    ''' A run step whose path does not exist must get the failed colour, the run must end before the
    ''' note step, and the path must appear in log.txt under the user app data path.
    ''' </summary>
    <Fact>
    Public Sub FailingProgramMarksTheStepFailedLogsAndEndsTheRun()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Kaputt")
                         Schritt_Hinzufügen(f, f.tp_run, Sub() f.tb_AppPath.Text = "/gibt/es/nicht")
                         Schritt_Hinzufügen(f, f.tp_note)
                         f.btn_RunScript.PerformClick()
                         Warten(Function() Statusfarbe(f.Schritte(0)) = Fehler)
                         Assert.Equal(Wartend, Statusfarbe(f.Schritte(1)))
                         Assert.Contains("/gibt/es/nicht", File.ReadAllText(Path.Combine(Application.UserAppDataPath, "log.txt")))
                     End Sub)
    End Sub

    ''' <summary>
    ''' Preview with the second row selected must run that step alone: the sleep turns done while
    ''' the note in row 0 stays waiting.
    ''' </summary>
    <Fact>
    Public Sub PreviewRunsOnlyTheSelectedStep()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Vorschau")
                         Schritt_Hinzufügen(f, f.tp_note)
                         Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = 100)
                         f.dgv_Steps.CurrentCell = f.dgv_Steps.Rows(1).Cells(0)
                         f.tsmi_Step_Preview.PerformClick()
                         Warten(Function() Statusfarbe(f.Schritte(1)) = Erledigt)
                         Assert.Equal(Wartend, Statusfarbe(f.Schritte(0)))
                     End Sub)
    End Sub

    ''' <summary>
    ''' Three steps work together here: the run step starts xmessage and brings it to the front, the
    ''' wait step finds a window named xmessage active, and the click at the given screen point is
    ''' expected to hit its ok button and close it.
    ''' </summary>
    <Fact>
    Public Sub RunBringsTheProgramToTheFrontWhereTheWaitFindsItAndTheClickHitsItsButton()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         ' The pointer away from it, so only the focus can make the window the active one.
                         Process.Start("xdotool", "mousemove 5 1000").WaitForExit()
                         Script_Neu(f, "Klick")
                         Schritt_Hinzufügen(f, f.tp_run, Sub()
                                                             ' exec replaces the shell with xmessage, so the
                                                             ' process that the run step started is the window's
                                                             ' own process.
                                                             f.tb_AppPath.Text = Ausführbar("exec xmessage -geometry +600+50 -buttons ok:0 Klick")
                                                             f.chb_SetForeground.Checked = True
                                                         End Sub)
                         Schritt_Hinzufügen(f, f.tp_waitwindowactive, Sub() f.tb_WWAWindow.Text = "xmessage")
                         Schritt_Hinzufügen(f, f.tp_click, Sub()
                                                               f.nud_Coordinate_X.Value = 612
                                                               f.nud_Coordinate_Y.Value = 88
                                                               f.nud_Clicks.Value = 1
                                                           End Sub)
                         f.btn_RunScript.PerformClick()
                         Warten(Function() f.Schritte.All(Function(s) Statusfarbe(s) = Erledigt))
                         ' xdotool search exits with code 1 when no window matches, so this waits
                         ' until no window is named exactly xmessage, which follows from the click
                         ' having closed it.
                         Warten(Function()
                                    Dim suche As Process = Process.Start("xdotool", "search --name ^xmessage$")
                                    suche.WaitForExit()
                                    Return suche.ExitCode = 1
                                End Function)
                     End Sub)
    End Sub

    ''' <summary>
    ''' After the keys are stored in the settings, Ctrl+F9 must start the 30-second sleep and F10
    ''' must put it back to waiting within two seconds.
    ''' </summary>
    <Fact>
    Public Sub HotkeysStartAndStopTheScript()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Tasten")
                         Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = 30000)
                         With Simple_Script_Creator.My.Settings
                             .StartKey = Keys.F9
                             .StartKeyModifier = frm_Main.KeyModifier.Control
                             .StopKey = Keys.F10
                             .StopKeyModifier = frm_Main.KeyModifier.None
                         End With
                         ' Registration is redone so that the form takes the keys just written to
                         ' the settings.
                         f.UnregisterHotkeys()
                         f.RegisterHotkeys()
                         Process.Start("xdotool", "key ctrl+F9").WaitForExit()
                         Warten(Function() Statusfarbe(f.Schritte(0)) = Laufend)
                         Process.Start("xdotool", "key F10").WaitForExit()
                         Warten(Function() Statusfarbe(f.Schritte(0)) = Wartend, 2)
                         ' Unregistered at the end so these keys do not stay bound during later
                         ' tests.
                         f.UnregisterHotkeys()
                     End Sub)
    End Sub

    ''' <summary>
    ''' The bar draws relative to its minimum: range 50 to 150 at 100 must give the same pixels as 0
    ''' to 100 at 50, both half full, and the zero-width range 50 to 50 must draw like 0 to 100 at
    ''' 0.
    ''' </summary>
    <Fact>
    Public Sub ProgressBarCountsFromItsMinimumAndDrawsAnEmptyRangeAsZero()
        UI.Ausführen(Sub()
                         ' Compares all 6000 pixels of two 200 by 30 bitmaps; index i maps to
                         ' column i Mod 200 and row i \ 200, so i = 250 is column 50 of row 1.
                         Dim gleich = Function(a As Bitmap, b As Bitmap) Enumerable.Range(0, 200 * 30).All(Function(i) a.GetPixel(i Mod 200, i \ 200) = b.GetPixel(i Mod 200, i \ 200))
                         Assert.True(gleich(Fortschritt(50, 150, 100), Fortschritt(0, 100, 50)))
                         Assert.True(gleich(Fortschritt(50, 50, 50), Fortschritt(0, 100, 0)))
                     End Sub)
    End Sub

    ''' <summary>
    ''' Renders an sscProgressBar of the same 200 by 30 size as the comparison into a new bitmap;
    ''' Using disposes the control, while the bitmap goes to the caller.
    ''' </summary>
    Private Shared Function Fortschritt(minimum As Integer, maximum As Integer, wert As Integer) As Bitmap
        Using p As New sscProgressBar With {.Width = 200, .Height = 30, .Minimum = minimum, .Maximum = maximum, .Value = wert}
            Dim b As New Bitmap(200, 30)
            p.DrawToBitmap(b, New Rectangle(0, 0, 200, 30))
            Return b
        End Using
    End Function
End Class
