''' <summary>
''' Tests the settings window and the stored settings: German resources, saving and reloading
''' My.Settings, the test mail and encrypted save against the local SMTP server, one error for each
''' empty mail field, the preset and delete buttons, and the remote password options. Window tests
''' reach the default frm_Settings through Einstellungen, which first readies the main window, and
''' fill its mail page with Mail_Ausfüllen. Dispose runs after every test on the form thread, so
''' each test begins with the settings window hidden.
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>Each test leaves the settings window closed, as the dialog expects it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Ausführen(Sub() Simple_Script_Creator.My.MyProject.Forms.frm_Settings.Hide())
    End Sub

    ''' <summary>The settings window, open beside the main window on its mail page.</summary>
    Private Shared Function Einstellungen() As frm_Settings
        ' Haupt also stops any running script and resets the run options, so every settings test
        ' starts from the same main window state.
        Haupt()
        Dim s As frm_Settings = Simple_Script_Creator.My.MyProject.Forms.frm_Settings
        If Not s.Visible Then s.Show()
        s.TabControl1.SelectedTab = s.TabPage2
        Return s
    End Function

    ''' <summary>
    ''' Under the de UI culture, new form instances and resource lookups must give the German texts.
    ''' </summary>
    <Fact>
    Public Sub GermanTextsComeFromTheGermanResources()
        UI.Ausführen(Sub()
                         Dim vorher = Threading.Thread.CurrentThread.CurrentUICulture
                         ' The culture is set before the forms are built so that they take their
                         ' texts from the German resources; Finally restores it, because later
                         ' tests run on this same thread.
                         Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("de")
                         Try
                             Using f As New frm_Main, s As New frm_Settings
                                 Assert.Equal("Script starten", f.btn_RunScript.Text)
                                 Assert.Equal("Sprache", s.GroupBox1.Text)
                                 Assert.Equal({"English", "Deutsch"}, s.cbb_Language.Items.Cast(Of String))
                             End Using
                             Assert.Equal("Bitte einen Betreff eingeben.", Simple_Script_Creator.My.Resources.ErrMailNoSubjectEntered)
                         Finally
                             Threading.Thread.CurrentThread.CurrentUICulture = vorher
                         End Try
                     End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsLoadAgain()
        ' Runs off the form thread: a value saved and then changed in memory must return on
        ' Reload, and RemotePw must read 12345; the original skin index is put back and saved at
        ' the end.
        With Simple_Script_Creator.My.Settings
            Dim skin As String = .SelectedSkinIndex
            .SelectedSkinIndex = "4"
            .SpracheISO = "de"
            .Save()
            ' Changed without saving, so Reload must drop this value and bring back the saved de.
            .SpracheISO = "en"
            .Reload()
            Assert.Equal("de", .SpracheISO)
            Assert.Equal("4", .SelectedSkinIndex)
            Assert.Equal("12345", .RemotePw)
            .SpracheISO = "en"
            .SelectedSkinIndex = skin
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Save stays disabled until a test mail has been sent with the current fields; saving stores
    ''' the address as typed and the password encrypted by cCrypt with size 256 and passphrase
    ''' mailconfig, and editing after a test disables Save again.
    ''' </summary>
    <Fact>
    Public Sub TestMailArrivesAndOnlyThenCanBeSavedEncrypted()
        UI.Ausführen(Sub()
                         Dim s As frm_Settings = Einstellungen()
                         Dim betreff As String = "Test " & Guid.NewGuid.ToString
                         Mail_Ausfüllen(s, betreff)
                         Assert.False(s.btn_SaveConfig.Enabled)
                         s.btn_TestConfig.PerformClick()
                         Assert.True(s.btn_SaveConfig.Enabled)
                         Warten(Function() File.ReadAllText(Environment.GetEnvironmentVariable("SMTP_LOG")).Contains(betreff))
                         s.btn_SaveConfig.PerformClick()
                         Assert.False(s.btn_SaveConfig.Enabled)
                         With Simple_Script_Creator.My.Settings
                             Assert.Equal("ich@example.com", .MailID)
                             Assert.NotEqual("passwort", .MailPW)
                             Dim c As New cCrypt
                             ' Decrypting with the same size and passphrase must return the typed
                             ' password, so the stored value round-trips through cCrypt.
                             c.Decrypt(256, .MailPW, "mailconfig")
                             Assert.Equal("passwort", c.DecryptedString)
                         End With
                         s.btn_TestConfig.PerformClick()
                         ' Changing any field after a successful test, here the body, makes that
                         ' test count for nothing.
                         s.tb_Body.Text = "geändert"
                         Assert.False(s.btn_SaveConfig.Enabled)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Each case starts from valid mail fields, breaks one of them, and expects the test button to
    ''' show a dialog naming that field, with Save still disabled.
    ''' </summary>
    <Fact>
    Public Sub EachEmptyMailFieldShowsItsOwnError()
        UI.Ausführen(Sub()
                         Dim s As frm_Settings = Einstellungen()
                         ' The last case points at port 1 on the local host, where the send is
                         ' expected to fail and show the general mail error.
                         Dim fälle = New Dictionary(Of Action, String) From {
                             {Sub() s.tb_User.Text = "keine-adresse", "valid e-mail"},
                             {Sub() s.tb_Password.Text = "", "password"},
                             {Sub() s.tb_Subject.Text = "", "subject"},
                             {Sub() s.tb_SMTP.Text = "", "SMTP"},
                             {Sub() s.tb_Port.Text = "", "port"},
                             {Sub() s.tb_SMTP.Text = "127.0.0.1:1", "Mail error"}}
                         For Each fall In fälle
                             ' The fields are filled again on each pass, so the field broken in
                             ' one case does not carry into the next.
                             Mail_Ausfüllen(s, "Fehler")
                             fall.Key.Invoke()
                             Mit_Dialogen(Sub() s.btn_TestConfig.PerformClick(), Antwort(DialogResult.OK))
                             Assert.Contains(fall.Value, Gesehen.Last)
                             Assert.False(s.btn_SaveConfig.Enabled)
                         Next
                     End Sub)
    End Sub

    ''' <summary>
    ''' Loading preset index 2 must set its SMTP host and clear the password field, and the delete
    ''' button must clear both the form fields and the stored mail settings, leaving the port at 0.
    ''' </summary>
    <Fact>
    Public Sub PresetFillsAndDeleteEmptiesTheMailSettings()
        UI.Ausführen(Sub()
                         Dim s As frm_Settings = Einstellungen()
                         Mail_Ausfüllen(s, "Vorlage")
                         s.cbb_PreConfigs.SelectedIndex = 2
                         s.btn_LoadPreConfig.PerformClick()
                         Assert.Equal("smtp.gmail.com", s.tb_SMTP.Text)
                         Assert.Equal("", s.tb_Password.Text)
                         ' A stored address is set first, so the check below shows that delete
                         ' cleared a value that was not empty.
                         Simple_Script_Creator.My.Settings.MailID = "ich@example.com"
                         s.btn_KonfigLöschen.PerformClick()
                         Assert.Equal("", s.tb_User.Text)
                         Assert.Equal("", Simple_Script_Creator.My.Settings.MailID)
                         Assert.Equal(0, Simple_Script_Creator.My.Settings.MailPort)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Ticking the remote password box stores UseRemotePw and enables the warning box; unticking
    ''' disables both the warning box and the password field.
    ''' </summary>
    <Fact>
    Public Sub WarnBoxFollowsThePasswordBox()
        UI.Ausführen(Sub()
                         Dim s As frm_Settings = Einstellungen()
                         s.chb_UseRemotePw.Checked = True
                         Assert.True(Simple_Script_Creator.My.Settings.UseRemotePw)
                         Assert.True(s.chb_WarnOnUnauthorizedTry.Enabled)
                         s.chb_UseRemotePw.Checked = False
                         Assert.False(s.chb_WarnOnUnauthorizedTry.Enabled)
                         Assert.False(s.tb_RemotePw.Enabled)
                     End Sub)
    End Sub
End Class
