''' <summary>
''' Tests the script list and its steps on the main window: scripts are created through the InputBox
''' that Mit_Dialogen answers, steps are added from the editing tabs, and then they are edited,
''' moved and deleted in the grid. Step contents are checked through each Schritt's Art and
''' Parameter, the kind and a text form of the tab's fields. Refusals and confirmations are checked
''' against the dialog texts collected in Gesehen, and a deletion against the script's file under
''' the user app data path.
''' </summary>
Public Class ScriptTests

    ''' <summary>
    ''' One step of each kind is added and saved, and each must return with the same kind and
    ''' parameter text after the script is chosen again.
    ''' </summary>
    <Fact>
    Public Sub ScriptWithEveryKindSurvivesSaveAndReload()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Alle Arten")
                         Assert.Equal("Alle Arten", f.cbb_Scripts.SelectedItem)
                         Assert.Empty(f.Schritte)
                         Schritt_Hinzufügen(f, f.tp_click, Sub()
                                                               f.nud_Coordinate_X.Value = 100
                                                               f.nud_Coordinate_Y.Value = 200
                                                               f.nud_Clicks.Value = 2
                                                               f.nud_ClickDelay.Value = 50
                                                           End Sub)
                         Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = 500)
                         Schritt_Hinzufügen(f, f.tp_waitwindowactive, Sub() f.tb_WWAWindow.Text = "xmessage")
                         Schritt_Hinzufügen(f, f.tp_send, Sub() f.tb_KeysToSend.Text = "abc{ENTER}")
                         Schritt_Hinzufügen(f, f.tp_run, Sub()
                                                             f.tb_AppPath.Text = "/usr/bin/xmessage"
                                                             f.chb_SetForeground.Checked = True
                                                         End Sub)
                         Schritt_Hinzufügen(f, f.tp_note, Sub() f.tb_Note.Text = "Notiz")
                         f.btn_SaveScript.PerformClick()
                         Dim erwartet = f.Schritte.Select(Function(s) s.Art & "|" & s.Parameter).ToList
                         ' The expected texts show each kind's format; for example the click with
                         ' X 100, Y 200, two clicks and a 50 ms delay becomes X=100; Y=200;
                         ' Clicks=2; Delay=50, and the run step lists Foreground before Path.
                         Assert.Equal({"click|X=100; Y=200; Clicks=2; Delay=50", "sleep|500 ms", "waitwindowactive|xmessage",
                                       "send|abc{ENTER}", "run|Foreground=True; Path=/usr/bin/xmessage", "note|Notiz"}, erwartet)

                         ' Chosen again, the script's steps come from its file.
                         f.Schritte.Clear()
                         ' Clearing the selection first makes the next assignment a real change,
                         ' so the steps are loaded again into the emptied list.
                         f.cbb_Scripts.SelectedIndex = -1
                         f.cbb_Scripts.SelectedItem = "Alle Arten"
                         Assert.Equal(erwartet, f.Schritte.Select(Function(s) s.Art & "|" & s.Parameter).ToList)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Editing the first sleep loads its 100 ms into the sleep tab; once it is saved as 150, the
    ''' move and delete commands act on the selected row, which follows the moved step.
    ''' </summary>
    <Fact>
    Public Sub StepsAreEditedMovedAndDeleted()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Bearbeiten")
                         For Each dauer As Integer In {100, 200, 300}
                             Schritt_Hinzufügen(f, f.tp_sleep, Sub() f.nud_Sleeptime.Value = dauer)
                         Next
                         f.dgv_Steps.CurrentCell = f.dgv_Steps.Rows(0).Cells(0)
                         f.tsmi_Step_Bearbeiten.PerformClick()
                         Assert.Same(f.tp_sleep, f.tc_StepEditing.SelectedTab)
                         Assert.Equal(100D, f.nud_Sleeptime.Value)
                         f.nud_Sleeptime.Value = 150
                         f.btn_SaveStep.PerformClick()
                         ' The edited step moves from row 0 to row 1, so 200 ms now comes first.
                         f.btn_MoveStepDown.PerformClick()
                         Assert.Equal({"200 ms", "150 ms", "300 ms"}, f.Schritte.Select(Function(s) s.Parameter))
                         ' Two moves up: the first brings the step back to row 0, and the second
                         ' finds no row above it and leaves the order unchanged.
                         f.btn_MoveStepUp.PerformClick()
                         f.btn_MoveStepUp.PerformClick()
                         Assert.Equal({"150 ms", "200 ms", "300 ms"}, f.Schritte.Select(Function(s) s.Parameter))
                         ' The button and then the context menu item each delete the selected row,
                         ' which is row 0 both times.
                         f.btn_DeleteStep.PerformClick()
                         Assert.Equal({"200 ms", "300 ms"}, f.Schritte.Select(Function(s) s.Parameter))
                         f.tsmi_Step_Löschen.PerformClick()
                         Assert.Equal({"300 ms"}, f.Schritte.Select(Function(s) s.Parameter))
                     End Sub)
    End Sub

    ''' <summary>
    ''' Each step kind that takes text must refuse an empty or blank field with a dialog about the
    ''' text field, and a script name that already exists or is blank must be refused without
    ''' changing the list.
    ''' </summary>
    <Fact>
    Public Sub EmptyTextFieldsAndBadScriptNamesAreRefused()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Leer")
                         For Each seite As TabPage In {f.tp_waitwindowactive, f.tp_send, f.tp_run}
                             ' The send field gets a single space, so a text of blanks alone must
                             ' be refused just as an empty one is.
                             f.tb_WWAWindow.Text = "" : f.tb_KeysToSend.Text = " " : f.tb_AppPath.Text = ""
                             Mit_Dialogen(Sub() Schritt_Hinzufügen(f, seite), Antwort(DialogResult.OK))
                             Assert.Contains("text field", Gesehen.Last)
                         Next
                         Assert.Empty(f.Schritte)
                         Dim anzahl As Integer = f.cbb_Scripts.Items.Count
                         ' The first answer types the name into the InputBox, and the second
                         ' closes the error box whose text is checked next.
                         Mit_Dialogen(Sub() f.btn_AddScript.PerformClick(), Antwort(DialogResult.OK, "Leer"), Antwort(DialogResult.OK))
                         Assert.Contains("already exists", Gesehen.Last)
                         Mit_Dialogen(Sub() f.btn_AddScript.PerformClick(), Antwort(DialogResult.OK, "  "), Antwort(DialogResult.OK))
                         Assert.Contains("needs a name", Gesehen.Last)
                         Assert.Equal(anzahl, f.cbb_Scripts.Items.Count)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Renaming keeps the script selected under its new name; deleting asks first, keeps the script
    ''' on No, and on Yes removes both the list entry and its file Neu.txt.
    ''' </summary>
    <Fact>
    Public Sub ScriptIsRenamedAndDeletedAfterYes()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Script_Neu(f, "Alt")
                         Mit_Dialogen(Sub() f.tsmi_ScriptUmbenennen.PerformClick(), Antwort(DialogResult.OK, "Neu"))
                         Assert.Equal("Neu", f.cbb_Scripts.SelectedItem)
                         Assert.DoesNotContain("Alt", f.cbb_Scripts.Items.Cast(Of String))
                         Mit_Dialogen(Sub() f.tsmi_ScriptLöschen.PerformClick(), Antwort(DialogResult.No))
                         Assert.Contains("Neu", f.cbb_Scripts.Items.Cast(Of String))
                         Mit_Dialogen(Sub() f.tsmi_ScriptLöschen.PerformClick(), Antwort(DialogResult.Yes))
                         Assert.DoesNotContain("Neu", f.cbb_Scripts.Items.Cast(Of String))
                         Assert.False(File.Exists(Path.Combine(Application.UserAppDataPath, "Scripts", "Neu.txt")))
                     End Sub)
    End Sub
End Class
