''' <summary>
''' Runs every test on one thread that owns the forms, as the program's own thread does, and
''' answers the modal dialogs a test opens.
''' </summary>
Public Module UI
    Private ReadOnly Aufträge As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly UI_Thread As Threading.Thread = Starten()

    Private Function Starten() As Threading.Thread
        Dim t As New Threading.Thread(Sub()
                                          For Each auftrag As Action In Aufträge.GetConsumingEnumerable()
                                              auftrag()
                                          Next
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    Public Sub Ausführen(test As Action)
        Dim fehler As Exception = Nothing
        Dim fertig As New Threading.ManualResetEventSlim
        Aufträge.Add(Sub()
                         Try
                             test()
                         Catch ex As Exception
                             fehler = ex
                         Finally
                             fertig.Set()
                         End Try
                     End Sub)
        fertig.Wait()
        If fehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fehler).Throw()
    End Sub

    ''' <summary>The program's main window, shown, with its run options as at its start.</summary>
    Public Function Haupt() As frm_Main
        Dim f As frm_Main = Simple_Script_Creator.My.MyProject.Forms.frm_Main
        If Not f.Visible Then f.Show()
        f.btn_StopScript.PerformClick()
        Dim ende As Date = Date.Now.AddMilliseconds(300)
        Warten(Function() Date.Now > ende)
        f.rbtn_DontLoop.Checked = True
        For Each option_ As CheckBox In {f.chb_MinimizeAtScriptstart, f.chb_MailOnFinish, f.chb_ShutdownOnFinish, f.chb_SetForeground}
            option_.Checked = False
        Next
        Application.DoEvents()
        Return f
    End Function

    Public Sub Warten(bedingung As Func(Of Boolean), Optional sekunden As Integer = 10)
        Dim ende As Date = Date.Now.AddSeconds(sekunden)
        Do Until bedingung()
            If Date.Now > ende Then Throw New TimeoutException("condition not met in time")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>A new script, named as the InputBox is answered.</summary>
    Public Sub Script_Neu(f As frm_Main, name As String)
        Mit_Dialogen(Sub() f.btn_AddScript.PerformClick(), Antwort(DialogResult.OK, name))
    End Sub

    Public Sub Schritt_Hinzufügen(f As frm_Main, tab As TabPage, Optional setzen As Action = Nothing)
        f.tc_StepEditing.SelectedTab = tab
        If setzen IsNot Nothing Then setzen()
        f.btn_AddStep.PerformClick()
    End Sub

    ''' <summary>Mail settings for the local SMTP server that build.sh starts.</summary>
    Public Sub Mail_Ausfüllen(s As frm_Settings, betreff As String)
        s.tb_User.Text = "ich@example.com"
        s.tb_Password.Text = "passwort"
        s.tb_Subject.Text = betreff
        s.tb_Body.Text = "Hallo"
        s.tb_SMTP.Text = "127.0.0.1"
        s.tb_Port.Text = "2525"
        s.chb_SSL.Checked = False
    End Sub

    ''' <summary>The colour of a step's status image.</summary>
    Public Function Statusfarbe(s As frm_Main.Schritt) As Integer
        Return CType(s.Status, Bitmap).GetPixel(0, 0).ToArgb
    End Function

    ''' <summary>The texts of the dialogs answered so far, newest last.</summary>
    Public ReadOnly Gesehen As New List(Of String)

    ''' <summary>
    ''' Runs aktion; each modal dialog it opens goes, in order, to the next answer, and every answer
    ''' must be used.
    ''' </summary>
    Public Sub Mit_Dialogen(aktion As Action, ParamArray antworten As Action(Of Form)())
        Dim offen As New Queue(Of Action(Of Form))(antworten)
        Dim erledigt As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.Modal AndAlso f.Visible AndAlso offen.Count > 0 AndAlso erledigt.Add(f) Then offen.Dequeue()(f)
                               Next
                           End Sub
        t.Start()
        Try
            aktion()
            Warten(Function() offen.Count = 0)
        Finally
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Notes the dialog's text, types eingabe into its text box, and closes it.</summary>
    Public Function Antwort(ergebnis As DialogResult, Optional eingabe As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   Gesehen.Add(Dialogtext(f))
                   If eingabe IsNot Nothing Then Alle(f).OfType(Of TextBox).First.Text = eingabe
                   f.DialogResult = ergebnis
               End Sub
    End Function

    Private Function Alle(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    ''' <summary>Mono's message box paints its text itself, so it is read from its field.</summary>
    Private Function Dialogtext(f As Form) As String
        Dim feld = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim text As String = If(feld Is Nothing, "", feld.GetValue(f))
        Return f.Text & " " & text & " " & String.Join(" ", Alle(f).Select(Function(c) c.Text))
    End Function
End Module
