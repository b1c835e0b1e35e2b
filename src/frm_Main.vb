Public Class frm_Main

    Private Sub frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler My.Settings.PropertyChanged, AddressOf Einstellung_Geändert
        frm_Settings.Skins_Laden()
        dgv_Steps.AutoGenerateColumns = False
        dgv_Steps.DataSource = Schritte
        Scripts_Laden()
        RegisterHotkeys()
    End Sub

    ''' <summary>
    ''' Mono's bindings do not follow PropertyChanged, so every control of both windows bound to the
    ''' changed setting reads it again; a skin change thus recolours both at once.
    ''' </summary>
    Private Sub Einstellung_Geändert(sender As Object, e As PropertyChangedEventArgs)
        Bindungen_Lesen(Me, e.PropertyName)
        Bindungen_Lesen(frm_Settings, e.PropertyName)
    End Sub

    Private Sub frm_Main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The save at exit touches every setting; the closed windows need not follow it.
        RemoveHandler My.Settings.PropertyChanged, AddressOf Einstellung_Geändert
    End Sub

    Private Sub Bindungen_Lesen(ctrl As Control, name As String)
        For Each b As Binding In ctrl.DataBindings
            If b.BindingMemberInfo.BindingField = name Then b.ReadValue()
        Next
        For Each c As Control In ctrl.Controls
            Bindungen_Lesen(c, name)
        Next
    End Sub

#Region "Windows API"
    Private Declare Function RegisterHotKey Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
    Private Declare Function UnregisterHotKey Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal id As Integer) As Integer
    Private Declare Function GetForegroundWindow Lib "user32.dll" () As IntPtr
    Private Declare Function GetWindowText Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal lpString As StringBuilder, ByVal nMaxCount As Integer) As Integer
    Private Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hWnd As IntPtr) As Integer
    Private Declare Function SetCursorPos Lib "user32.dll" (ByVal X As Integer, ByVal Y As Integer) As Integer
    Private Declare Sub mouse_event Lib "user32.dll" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal dwData As Integer, ByVal dwExtraInfo As IntPtr)
    Private Declare Function GetAsyncKeyState Lib "user32.dll" (ByVal vKey As Integer) As Short
    Private Delegate Function EnumWindowsProc(ByVal hWnd As IntPtr, ByVal lParam As IntPtr) As Boolean
    Private Declare Function EnumWindows Lib "user32.dll" (ByVal lpEnumFunc As EnumWindowsProc, ByVal lParam As IntPtr) As Integer
    Private Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

    Private Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Private Const MOUSEEVENTF_LEFTUP As Integer = &H4
    Private Const VK_LBUTTON As Integer = &H1

    Private Shared Function Aktiver_Fenstertitel() As String
        Dim titel As New StringBuilder(256)
        GetWindowText(GetForegroundWindow(), titel, titel.Capacity)
        Return titel.ToString
    End Function

    ''' <summary>
    ''' A top-level window of the process, or IntPtr.Zero while it has none.
    ''' </summary>
    Private Shared Function Fenster_Von(prozess As Process) As IntPtr
        Dim fenster As IntPtr = IntPtr.Zero
        EnumWindows(Function(hWnd, lParam)
                        Dim id As Integer
                        GetWindowThreadProcessId(hWnd, id)
                        If id = prozess.Id Then fenster = hWnd
                        Return fenster = IntPtr.Zero
                    End Function, IntPtr.Zero)
        Return fenster
    End Function
#End Region

#Region "Scripts"
    Private ReadOnly Property Script_Ordner As String
        Get
            Dim ordner As String = Path.Combine(Application.UserAppDataPath, "Scripts")
            Directory.CreateDirectory(ordner)
            Return ordner
        End Get
    End Property

    Private Function Script_Pfad(name As String) As String
        Return Path.Combine(Script_Ordner, name & ".txt")
    End Function

    Private Sub Scripts_Laden(Optional auswahl As String = Nothing)
        cbb_Scripts.Items.Clear()
        For Each datei As String In Directory.GetFiles(Script_Ordner, "*.txt").OrderBy(Function(d) d)
            cbb_Scripts.Items.Add(Path.GetFileNameWithoutExtension(datei))
        Next
        If auswahl IsNot Nothing Then cbb_Scripts.SelectedItem = auswahl
        If cbb_Scripts.SelectedIndex = -1 Then Schritte.Clear()
    End Sub

    ''' <summary>
    ''' An empty name or one already used adds nothing and says why.
    ''' </summary>
    Private Function Scriptname_Prüfen(name As String) As Boolean
        If name.Trim = "" Then
            MsgBox(My.Resources.ErrScriptNameEmpty, vbExclamation)
            Return False
        End If
        If File.Exists(Script_Pfad(name.Trim)) Then
            MsgBox(My.Resources.ErrScriptExists, vbExclamation)
            Return False
        End If
        Return True
    End Function

    Private Function Script_Anlegen() As Boolean
        Dim name As String = InputBox(My.Resources.MsgNewScriptName, Text)
        If Not Scriptname_Prüfen(name) Then Return False
        File.WriteAllText(Script_Pfad(name.Trim), "")
        Scripts_Laden(name.Trim)
        Return True
    End Function

    Private Sub btn_AddScript_Click(sender As Object, e As EventArgs) Handles btn_AddScript.Click
        Script_Anlegen()
    End Sub

    Private Sub cbb_Scripts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbb_Scripts.SelectedIndexChanged
        If cbb_Scripts.SelectedIndex = -1 Then Return
        Schritte.Clear()
        For Each zeile As String In File.ReadAllLines(Script_Pfad(cbb_Scripts.SelectedItem))
            Dim teile As String() = zeile.Split({vbTab}, 2, StringSplitOptions.None)
            If teile.Length = 2 Then Schritte.Add(New Schritt(teile(0), teile(1)))
        Next
    End Sub

    Private Sub btn_SaveScript_Click(sender As Object, e As EventArgs) Handles btn_SaveScript.Click
        If cbb_Scripts.SelectedIndex = -1 Then Return
        File.WriteAllLines(Script_Pfad(cbb_Scripts.SelectedItem), Schritte.Select(Function(s) s.Art & vbTab & s.Parameter))
    End Sub

    Private Sub tsmi_ScriptUmbenennen_Click(sender As Object, e As EventArgs) Handles tsmi_ScriptUmbenennen.Click
        If cbb_Scripts.SelectedIndex = -1 Then Return
        Dim name As String = InputBox(My.Resources.MsgRenameScript, Text, cbb_Scripts.SelectedItem)
        If Not Scriptname_Prüfen(name) Then Return
        File.Move(Script_Pfad(cbb_Scripts.SelectedItem), Script_Pfad(name.Trim))
        Scripts_Laden(name.Trim)
    End Sub

    Private Sub tsmi_ScriptLöschen_Click(sender As Object, e As EventArgs) Handles tsmi_ScriptLöschen.Click
        If cbb_Scripts.SelectedIndex = -1 Then Return
        If MsgBox(String.Format(My.Resources.MsgDeleteScript, cbb_Scripts.SelectedItem), vbYesNo + vbQuestion) = MsgBoxResult.Yes Then
            File.Delete(Script_Pfad(cbb_Scripts.SelectedItem))
            Scripts_Laden()
        End If
    End Sub
#End Region

#Region "Steps"
    Public Schritte As New BindingList(Of Schritt)

    ''' <summary>
    ''' A step of one of the editor's kinds; Parameter holds its values readably, as the script
    ''' file keeps them.
    ''' </summary>
    Public Class Schritt
        Implements INotifyPropertyChanged
        Public Property Art As String
        Public Property Parameter As String
        Public Property Status As Image
            Get
                Return _Status
            End Get
            Set(value As Image)
                _Status = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Status"))
            End Set
        End Property

        Private _Status As Image
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Sub New(m_art As String, m_parameter As String)
            Art = m_art
            Parameter = m_parameter
            Status = My.Resources.status_waiting
        End Sub

        ''' <summary>
        ''' Reads one value of a "Name=Wert; Name=Wert" parameter.
        ''' </summary>
        Public Function Wert(name As String) As String
            Return RegularExpressions.Regex.Match(Parameter, "(?:^|; )" & name & "=(.*?)(?=; \w+=|$)").Groups(1).Value
        End Function

        ''' <summary>
        ''' Does the step's work; a set stopp ends a sleep or a wait at once.
        ''' </summary>
        Public Sub Ausführen(stopp As Threading.WaitHandle)
            Select Case Art
                Case "click"
                    SetCursorPos(Wert("X"), Wert("Y"))
                    For i As Integer = 1 To CInt(Wert("Clicks"))
                        If i > 1 AndAlso stopp.WaitOne(CInt(Wert("Delay"))) Then Return
                        mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, IntPtr.Zero)
                        mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, IntPtr.Zero)
                    Next
                Case "sleep"
                    stopp.WaitOne(CInt(Val(Parameter)))
                Case "waitwindowactive"
                    Do Until Aktiver_Fenstertitel() = Parameter
                        If stopp.WaitOne(100) Then Return
                    Loop
                Case "send"
                    SendKeys.SendWait(Parameter)
                Case "run"
                    Dim programm As Process = Process.Start(Wert("Path"))
                    If CBool(Wert("Foreground")) AndAlso programm IsNot Nothing Then
                        ' Its window appears a little after the start.
                        Dim fenster As IntPtr = IntPtr.Zero
                        For i As Integer = 1 To 50
                            fenster = Fenster_Von(programm)
                            If Not fenster = IntPtr.Zero OrElse programm.HasExited OrElse stopp.WaitOne(100) Then Exit For
                        Next
                        SetForegroundWindow(fenster)
                    End If
            End Select
        End Sub
    End Class

    Private Function Ausgewählter_Schritt() As Integer
        If dgv_Steps.CurrentRow Is Nothing Then Return -1
        Return dgv_Steps.CurrentRow.Index
    End Function

    Private Sub Schritt_Auswählen(index As Integer)
        dgv_Steps.CurrentCell = dgv_Steps.Rows(index).Cells(0)
    End Sub

    ''' <summary>
    ''' The step of the selected tab's kind from its fields; Nothing when its text field is empty.
    ''' </summary>
    Private Function Schritt_Aus_Editor() As Schritt
        Dim art As String = tc_StepEditing.SelectedTab.Name.Substring(3)
        Dim feld As TextBox = Nothing
        Dim parameter As String = Nothing
        Select Case art
            Case "click"
                parameter = String.Format("X={0}; Y={1}; Clicks={2}; Delay={3}", nud_Coordinate_X.Value, nud_Coordinate_Y.Value, nud_Clicks.Value, nud_ClickDelay.Value)
            Case "sleep"
                parameter = nud_Sleeptime.Value & " ms"
            Case "waitwindowactive"
                feld = tb_WWAWindow
            Case "send"
                feld = tb_KeysToSend
            Case "run"
                feld = tb_AppPath
                parameter = String.Format("Foreground={0}; Path={1}", chb_SetForeground.Checked, tb_AppPath.Text)
            Case "note"
                parameter = tb_Note.Text
        End Select
        If feld IsNot Nothing AndAlso feld.Text.Trim = "" Then
            MsgBox(My.Resources.ErrStepFieldEmpty, vbExclamation)
            Return Nothing
        End If
        Return New Schritt(art, If(parameter, feld.Text))
    End Function

    Private Shared Sub Wert_Setzen(nud As NumericUpDown, wert As Decimal)
        nud.Value = Math.Max(nud.Minimum, Math.Min(nud.Maximum, wert))
    End Sub

    Private Sub Schritt_In_Editor(s As Schritt)
        tc_StepEditing.SelectedTab = tc_StepEditing.TabPages("tp_" & s.Art)
        Select Case s.Art
            Case "click"
                Wert_Setzen(nud_Coordinate_X, Val(s.Wert("X")))
                Wert_Setzen(nud_Coordinate_Y, Val(s.Wert("Y")))
                Wert_Setzen(nud_Clicks, Val(s.Wert("Clicks")))
                Wert_Setzen(nud_ClickDelay, Val(s.Wert("Delay")))
            Case "sleep"
                Wert_Setzen(nud_Sleeptime, Val(s.Parameter))
            Case "waitwindowactive"
                tb_WWAWindow.Text = s.Parameter
            Case "send"
                tb_KeysToSend.Text = s.Parameter
            Case "run"
                tb_AppPath.Text = s.Wert("Path")
                chb_SetForeground.Checked = CBool(s.Wert("Foreground"))
            Case "note"
                tb_Note.Text = s.Parameter
        End Select
    End Sub

    Private Sub btn_AddStep_Click(sender As Object, e As EventArgs) Handles btn_AddStep.Click
        Dim s As Schritt = Schritt_Aus_Editor()
        If s Is Nothing Then Return
        Schritte.Add(s)
        Schritt_Auswählen(Schritte.Count - 1)
    End Sub

    Private Sub tsmi_Step_Bearbeiten_Click(sender As Object, e As EventArgs) Handles tsmi_Step_Bearbeiten.Click
        If Ausgewählter_Schritt() = -1 Then Return
        Schritt_In_Editor(Schritte(Ausgewählter_Schritt))
    End Sub

    Private Sub btn_SaveStep_Click(sender As Object, e As EventArgs) Handles btn_SaveStep.Click
        Dim index As Integer = Ausgewählter_Schritt()
        If index = -1 Then Return
        Dim s As Schritt = Schritt_Aus_Editor()
        If s Is Nothing Then Return
        Schritte(index) = s
    End Sub

    Private Sub btn_DeleteStep_Click(sender As Object, e As EventArgs) Handles btn_DeleteStep.Click, tsmi_Step_Löschen.Click
        If Ausgewählter_Schritt() = -1 Then Return
        Schritte.RemoveAt(Ausgewählter_Schritt)
    End Sub

    Private Sub btn_MoveStep_Click(sender As Object, e As EventArgs) Handles btn_MoveStepUp.Click, btn_MoveStepDown.Click
        Dim index As Integer = Ausgewählter_Schritt()
        Dim ziel As Integer = index + If(sender Is btn_MoveStepUp, -1, 1)
        If index = -1 OrElse ziel < 0 OrElse ziel >= Schritte.Count Then Return
        Dim s As Schritt = Schritte(index)
        Schritte.RemoveAt(index)
        Schritte.Insert(ziel, s)
        Schritt_Auswählen(ziel)
    End Sub

    Private Sub dgv_Steps_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgv_Steps.CellMouseDown
        ' The context menu acts on the row it was opened on.
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then Schritt_Auswählen(e.RowIndex)
    End Sub
#End Region

#Region "Editor helpers"
    Private Async Function Countdown(btn As Button) As Task
        Dim beschriftung As String = btn.Text
        For i As Integer = 3 To 1 Step -1
            btn.Text = i & " ..."
            Await Task.Delay(1000)
        Next
        btn.Text = beschriftung
    End Function

    Private Async Sub btn_SelectCoordinates_Click(sender As Object, e As EventArgs) Handles btn_SelectCoordinates.Click
        Await Countdown(btn_SelectCoordinates)
        Wert_Setzen(nud_Coordinate_X, Cursor.Position.X)
        Wert_Setzen(nud_Coordinate_Y, Cursor.Position.Y)
    End Sub

    Private Sub btn_ShowCoordinate_Click(sender As Object, e As EventArgs) Handles btn_ShowCoordinate.Click
        Cursor.Position = New Point(nud_Coordinate_X.Value, nud_Coordinate_Y.Value)
    End Sub

    Private Async Sub btn_SelectWindowToWaitFor_Click(sender As Object, e As EventArgs) Handles btn_SelectWindowToWaitFor.Click
        Await Countdown(btn_SelectWindowToWaitFor)
        tb_WWAWindow.Text = Aktiver_Fenstertitel()
    End Sub

    Private Sub btn_SelectAppPath_Click(sender As Object, e As EventArgs) Handles btn_SelectAppPath.Click
        If ofd.ShowDialog() = DialogResult.OK Then tb_AppPath.Text = ofd.FileName
    End Sub
#End Region

#Region "Run"
    Private Läuft As Boolean
    Private ReadOnly Stopp As New Threading.ManualResetEvent(False)

    Private Sub btn_RunScript_Click(sender As Object, e As EventArgs) Handles btn_RunScript.Click, tsmi_ScriptAusführen.Click
        Script_Starten()
    End Sub

    Private Sub btn_StopScript_Click(sender As Object, e As EventArgs) Handles btn_StopScript.Click
        Stopp.Set()
    End Sub

    Private Sub tsmi_Step_Preview_Click(sender As Object, e As EventArgs) Handles tsmi_Step_Preview.Click
        If Ausgewählter_Schritt() = -1 Then Return
        Ausführen({Schritte(Ausgewählter_Schritt)}.ToList, 1, True)
    End Sub

    Private Sub Script_Starten()
        Dim durchläufe As Integer = -1
        If rbtn_DontLoop.Checked Then durchläufe = 1
        If rbtn_LoopXTimes.Checked Then durchläufe = nud_LoopXTimes.Value
        Ausführen(Schritte.ToList, durchläufe, False)
    End Sub

    ''' <summary>
    ''' Runs the steps off the UI thread; durchläufe -1 loops until stopped. A preview leaves out
    ''' the window and finish options.
    ''' </summary>
    Private Sub Ausführen(liste As List(Of Schritt), durchläufe As Integer, vorschau As Boolean)
        If Läuft OrElse liste.Count = 0 Then Return
        Läuft = True
        Stopp.Reset()
        prgrb_Steps.Maximum = liste.Count
        If chb_MinimizeAtScriptstart.Checked AndAlso Not vorschau Then WindowState = FormWindowState.Minimized
        Dim thread As New Threading.Thread(Sub() Ablauf(liste, durchläufe, vorschau))
        thread.IsBackground = True
        thread.Start()
    End Sub

    Private Sub Ablauf(liste As List(Of Schritt), durchläufe As Integer, vorschau As Boolean)
        Dim fertig As Boolean = True
        Dim durchlauf As Integer = 0
        Do While fertig AndAlso (durchläufe = -1 OrElse durchlauf < durchläufe)
            Invoke(Sub()
                       prgrb_Steps.Value = 0
                       liste.ForEach(Sub(s) s.Status = My.Resources.status_waiting)
                   End Sub)
            For i As Integer = 0 To liste.Count - 1
                Dim s As Schritt = liste(i)
                Dim schritt As Integer = i + 1
                Invoke(Sub() s.Status = My.Resources.status_running)
                Try
                    If s.Art = "send" Then
                        Invoke(Sub() s.Ausführen(Stopp))
                    Else
                        s.Ausführen(Stopp)
                    End If
                Catch ex As Exception
                    Invoke(Sub() s.Status = My.Resources.status_failed)
                    Log_WriteLine("Step failed", s.Art & " " & s.Parameter & ": " & ex.Message)
                    fertig = False
                    Exit For
                End Try
                If Stopp.WaitOne(0) Then
                    Invoke(Sub() s.Status = My.Resources.status_waiting)
                    fertig = False
                    Exit For
                End If
                Invoke(Sub()
                           s.Status = My.Resources.status_done
                           prgrb_Steps.Value = schritt
                       End Sub)
            Next
            durchlauf += 1
        Loop
        Invoke(Sub() Ablauf_Beendet(fertig, vorschau))
    End Sub

    Private Sub Ablauf_Beendet(fertig As Boolean, vorschau As Boolean)
        Läuft = False
        If vorschau Then Return
        If chb_MinimizeAtScriptstart.Checked Then WindowState = FormWindowState.Normal
        If Not fertig Then Return
        If chb_MailOnFinish.Checked Then frm_Settings.NotificationMail_Senden()
        If chb_ShutdownOnFinish.Checked Then Process.Start("shutdown", "/s /t 0")
    End Sub
#End Region

#Region "Record"
    Private WithEvents tmr_Aufnahme As New Timer With {.Interval = 20}
    Private Aufnahme_Letzter As Date
    Private Aufnahme_Gedrückt As Boolean

    Private Sub btn_RecordNewScript_Click(sender As Object, e As EventArgs) Handles btn_RecordNewScript.Click
        If btn_RecordNewScript.Tag = "False" Then
            If Not Script_Anlegen() Then Return
            btn_RecordNewScript.Tag = "True"
            btn_RecordNewScript.BackgroundImage = My.Resources.stop_record
            Aufnahme_Letzter = Date.Now
            Aufnahme_Gedrückt = False
            tmr_Aufnahme.Start()
        Else
            tmr_Aufnahme.Stop()
            btn_RecordNewScript.Tag = "False"
            btn_RecordNewScript.BackgroundImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Each new press of the left button outside this window becomes a sleep step with the time
    ''' since the previous click, then a click step at the pointer.
    ''' </summary>
    Private Sub tmr_Aufnahme_Tick(sender As Object, e As EventArgs) Handles tmr_Aufnahme.Tick
        Dim gedrückt As Boolean = GetAsyncKeyState(VK_LBUTTON) And &H8000
        If gedrückt AndAlso Not Aufnahme_Gedrückt AndAlso Not Bounds.Contains(Cursor.Position) Then
            Dim jetzt As Date = Date.Now
            Schritte.Add(New Schritt("sleep", CInt((jetzt - Aufnahme_Letzter).TotalMilliseconds) & " ms"))
            Schritte.Add(New Schritt("click", String.Format("X={0}; Y={1}; Clicks=1; Delay={2}", Cursor.Position.X, Cursor.Position.Y, nud_ClickDelay.Minimum)))
            Aufnahme_Letzter = jetzt
        End If
        Aufnahme_Gedrückt = gedrückt
    End Sub
#End Region

#Region "Hotkeys"
    ''' <summary>
    ''' The values RegisterHotKey takes for fsModifiers.
    ''' </summary>
    Public Enum KeyModifier
        None = 0
        Alt = 1
        Control = 2
        Shift = 4
        Win = 8
    End Enum

    Private Const WM_HOTKEY As Integer = &H312
    Private Const HOTKEY_START As Integer = 1
    Private Const HOTKEY_STOP As Integer = 2

    Public Sub RegisterHotkeys()
        With My.Settings
            If Not .StartKey = Keys.None Then RegisterHotKey(Handle, HOTKEY_START, .StartKeyModifier, .StartKey)
            If Not .StopKey = Keys.None Then RegisterHotKey(Handle, HOTKEY_STOP, .StopKeyModifier, .StopKey)
        End With
    End Sub

    Public Sub UnregisterHotkeys()
        UnregisterHotKey(Handle, HOTKEY_START)
        UnregisterHotKey(Handle, HOTKEY_STOP)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_HOTKEY Then
            Select Case m.WParam.ToInt32
                Case HOTKEY_START
                    Script_Starten()
                Case HOTKEY_STOP
                    Stopp.Set()
            End Select
        End If
        MyBase.WndProc(m)
    End Sub
#End Region

#Region "Remote"
    Private WithEvents Remote As phpPostTask
    Private WithEvents tmr_Remote As New Timer With {.Interval = 3000}

    Private Sub btn_Remote_Click(sender As Object, e As EventArgs) Handles btn_Remote.Click
        If Remote Is Nothing Then
            Remote = New phpPostTask(My.Settings.RemoteURL)
            Remote.Data.Add("pc", My.Computer.Name)
            btn_Remote.Image = My.Resources.remote_on
            tmr_Remote.Start()
        Else
            tmr_Remote.Stop()
            Remote = Nothing
            btn_Remote.Image = My.Resources.remote_off
        End If
    End Sub

    Private Sub tmr_Remote_Tick(sender As Object, e As EventArgs) Handles tmr_Remote.Tick
        ' The next poll starts only after this one has finished.
        tmr_Remote.Stop()
        Remote.execute()
    End Sub

    Private Sub Remote_Finished(Result As String) Handles Remote.Finished
        Remote_Befehl(Result)
        If Remote IsNot Nothing Then tmr_Remote.Start()
    End Sub

    ''' <summary>
    ''' Runs a reply "start;SCRIPT;PASSWORD" or "stop;;PASSWORD"; an empty reply does nothing.
    ''' </summary>
    Private Sub Remote_Befehl(antwort As String)
        If antwort.StartsWith("ERROR") Then
            Log_WriteLine("Remote control", antwort)
            Return
        End If
        Dim teile As String() = antwort.Trim.Split(";"c)
        If teile.Length < 3 Then Return
        If My.Settings.UseRemotePw AndAlso Not teile(2) = My.Settings.RemotePw Then
            Log_WriteLine("Remote control", "Refused a command with a wrong password: " & teile(0) & " " & teile(1))
            If My.Settings.WarnOnUnauthRemoteAttempt Then MsgBox(My.Resources.MsgUnauthRemote, vbExclamation)
            Return
        End If
        Select Case teile(0)
            Case "start"
                cbb_Scripts.SelectedItem = teile(1)
                If teile(1) = cbb_Scripts.SelectedItem Then Script_Starten()
            Case "stop"
                Stopp.Set()
        End Select
    End Sub
#End Region

#Region "Links"
    ''' <summary>
    ''' Mono's shell start of an address fails even with xdg-open at hand, so xdg-open is then
    ''' asked directly.
    ''' </summary>
    Private Sub Adresse_Öffnen(adresse As String)
        Try
            Process.Start(adresse)
        Catch ex As Win32Exception
            Process.Start("xdg-open", adresse)
        End Try
    End Sub

    Private Sub btn_YouTube2_Click(sender As Object, e As EventArgs) Handles btn_YouTube2.Click
        Adresse_Öffnen(My.Resources.UrlTutorial)
    End Sub

    Private Sub btn_Spenden_Click(sender As Object, e As EventArgs) Handles btn_Spenden.Click
        Adresse_Öffnen(My.Resources.UrlDonate)
    End Sub

    Private Sub pb_Ad_Click(sender As Object, e As EventArgs) Handles pb_Ad.Click
        Adresse_Öffnen(My.Resources.UrlAd)
    End Sub
#End Region

    Private Sub btn_Settings_Click(sender As Object, e As EventArgs) Handles btn_Settings.Click
        frm_Settings.ShowDialog()
    End Sub

End Class
