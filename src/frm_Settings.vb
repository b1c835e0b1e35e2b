' Settings dialog that reads and writes My.Settings for the UI language, the color skin, the
' start/stop hotkeys and an email notification account. Loading the form runs the four
' Config_*_Load routines in turn, each filling its controls from the stored settings. Skins_Laden
' builds the skin list and then clears the Loading flag, which holds back skin changes until the
' list is bound. Email values pass from settings into text boxes and back. Save is enabled only by
' a successful test send and disabled by any edit. Closing the dialog re-registers the hotkeys on
' frm_Main so new key choices take effect.
Imports System.ComponentModel

Public Class frm_Settings

#Region "Language Options"
    ''' <summary>
    ''' Set only by a user click on the language box, so the selection made in Config_Language_Load
    ''' cannot trigger a save and restart.
    ''' </summary>
    Private LanguageClicked As Boolean = False
#End Region

    ''' <summary>
    ''' A BindingList, so skins added to it show up in cbb_Skins once it is bound as the DataSource.
    ''' </summary>
    Public Skins As New BindingList(Of Skin)
#Region "Skin Options"
    ''' <summary>
    ''' Each color setter raises PropertyChanged with its own property name so bound controls can
    ''' refresh; ID and Bezeichnung raise nothing.
    ''' </summary>
    Public Class Skin
        Implements INotifyPropertyChanged
        Public Property ID As Integer
        Public Property Bezeichnung As Object
        Public Property Hauptfarbe As Color
            Get
                Return _Hauptfarbe
            End Get
            Set(value As Color)
                _Hauptfarbe = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Hauptfarbe"))
            End Set
        End Property
        Public Property Unterfarbe As Color
            Get
                Return _Unterfarbe
            End Get
            Set(value As Color)
                _Unterfarbe = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Unterfarbe"))
            End Set
        End Property
        Public Property Textfarbe As Color
            Get
                Return _Textfarbe
            End Get
            Set(value As Color)
                _Textfarbe = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Textfarbe"))
            End Set
        End Property


        Private _Hauptfarbe, _Unterfarbe, _Textfarbe As Color
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Sub New()
        End Sub

        ''' <summary>
        ''' Values are assigned through the properties, so each color raises PropertyChanged once
        ''' while the object is still being built.
        ''' </summary>
        Sub New(m_id As Integer, m_bez As String, m_hauptf As Color, m_unterf As Color, m_textf As Color)
            ID = m_id
            Bezeichnung = m_bez
            Hauptfarbe = m_hauptf
            Unterfarbe = m_unterf
            Textfarbe = m_textf
        End Sub

        ''' <summary>
        ''' Copies only the three colors into My.Settings without calling Save; ID and name are not
        ''' stored here.
        ''' </summary>
        Public Sub Laden()
            With My.Settings
                .Hauptfarbe = Hauptfarbe
                .Unterfarbe = Unterfarbe
                .Textfarbe = Textfarbe
            End With
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Language runs first and email last; each routine touches only its own controls.
    ''' </summary>
    Private Sub frm_Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting controls
        Config_Language_Load()
        Config_Skins_Load()
        Config_Hotkeys_Load()
        Config_Email_Load()
    End Sub

#Region "Language Options"
    ''' <summary>
    ''' Only "en" and "de" are mapped; any other stored code leaves the combo box selection as it
    ''' is.
    ''' </summary>
    Private Sub Config_Language_Load()
        ' Load the current language setting
        Select Case My.Settings.SpracheISO
            Case "en"
                cbb_Language.SelectedIndex = 0
            Case "de"
                cbb_Language.SelectedIndex = 1
        End Select
    End Sub

    Private Sub cbb_Language_Click(sender As Object, e As EventArgs) Handles cbb_Language.Click
        LanguageClicked = True
    End Sub

    ''' <summary>
    ''' The code is the first two lowercase letters of the item text, e.g. "Deutsch" gives "de", so
    ''' every item must begin with its ISO letters and be at least two characters long.
    ''' </summary>
    Private Sub cbb_Language_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbb_Language.SelectedIndexChanged
        ' Change language and restart program
        If Not cbb_Language.SelectedItem.ToString.ToLower.Substring(0, 2) = My.Settings.SpracheISO AndAlso LanguageClicked = True Then
            My.Settings.SpracheISO = cbb_Language.SelectedItem.ToString.ToLower.Substring(0, 2)
            ' The new code is saved before the restart so the restarted program picks it up; the
            ' save at exit would come after the new process has read the settings.
            My.Settings.Save()
            Application.Restart()
            ' Under Mono the restart's exit ends only this dialog's message loop, so the old process ends here.
            End
        End If
    End Sub
#End Region

#Region "Skin Options"
    ''' <summary>
    ''' While Loading is still True the SelectedIndexChanged handler ignores this change, so the
    ''' stored skin is not applied a second time.
    ''' </summary>
    Private Sub Config_Skins_Load()
        cbb_Skins.SelectedIndex = My.Settings.SelectedSkinIndex
    End Sub

    ''' <summary>
    ''' Adds seven skins whose ID equals their list position, so a combo index, a list index and
    ''' SelectedSkinIndex all name the same skin. Each call appends seven more entries. The stored
    ''' index must lie between 0 and 6, or Skins.Item throws.
    ''' </summary>
    Public Sub Skins_Laden()
        Dim ccon As New ColorConverter

        Skins.Add(New Skin(0, "Standard", Color.FromArgb(223, 229, 230), Color.FromArgb(247, 254, 255), Color.FromArgb(62, 64, 64)))
        Skins.Add(New Skin(1, "Blue Wonder", Color.FromArgb(70, 113, 213), Color.CornflowerBlue, Color.FromArgb(255, 211, 0)))
        Skins.Add(New Skin(2, "Wooden Shades", Color.FromArgb(192, 147, 98), Color.FromArgb(218, 201, 171), Color.SaddleBrown))
        ' Errors in new colors as if they where not settings or constant colors as they are not as visible to the user/ kind of hack
        Skins.Add(New Skin(3, "Soft Paper", ccon.ConvertFromString("#96B9CC"), Color.FromArgb(187, 227, 255), ccon.ConvertFromString("#1C247F")))
        Skins.Add(New Skin(4, "Desert Sand", ccon.ConvertFromString("#FFAD00"), ccon.ConvertFromString("#FFD376"), ccon.ConvertFromString("#7F4615")))
        Skins.Add(New Skin(5, "Green Forest", ccon.ConvertFromString("#157F1D"), ccon.ConvertFromString("#3C7F56"), ccon.ConvertFromString("#78FFAC")))
        Skins.Add(New Skin(6, "SB", Color.FromArgb(32, 32, 32), Color.FromArgb(0, 0, 0), Color.FromArgb(178, 182, 255)))
        With cbb_Skins
            ' The combo box shares the form's BindingContext; assigning DataSource can raise
            ' SelectedIndexChanged, and that event is ignored because Loading is still True.
            .BindingContext = BindingContext
            .DisplayMember = "Bezeichnung"
            .ValueMember = "ID"
            .DataSource = Skins
        End With

        ' Cleared only after binding, so only selections the user makes afterwards apply and store
        ' a skin.
        Loading = False

        ' The stored skin is applied once explicitly, since the binding events above were ignored.
        Skins.Item(My.Settings.SelectedSkinIndex).Laden()
    End Sub

    Private Loading As Boolean = True

    ''' <summary>
    ''' SelectedIndex serves both as the list index and as the stored setting, which works because
    ''' IDs match positions.
    ''' </summary>
    Private Sub cbb_Skins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbb_Skins.SelectedIndexChanged
        If Loading = False Then
            ' Load skin on changing selection
            Skins.Item(cbb_Skins.SelectedIndex).Laden()
            ' Then update the selection setting
            My.Settings.SelectedSkinIndex = cbb_Skins.SelectedIndex
        End If
    End Sub
#End Region

#Region "Hotkey Options"
    ''' <summary>
    ''' Each key combo box gets its own BindingSource over the shared array, so the start and stop
    ''' boxes keep separate selections in the form's BindingContext.
    ''' </summary>
    Private Sub Config_Hotkeys_Load()
        Try
            ' Set items for key selection on stop/ start key
            Dim allKeys As Array = [Enum].GetValues(GetType(Keys))
            cbb_StartKey.DataSource = New BindingSource(allKeys, Nothing)
            ' Clearing first keeps DataBindings.Add from throwing because SelectedItem is already
            ' bound.
            cbb_StartKey.DataBindings.Clear()
            cbb_StartKey.DataBindings.Add("SelectedItem", My.Settings, "StartKey")
            cbb_StopKey.DataSource = New BindingSource(allKeys, Nothing)
            cbb_StopKey.DataBindings.Clear()
            cbb_StopKey.DataBindings.Add("SelectedItem", My.Settings, "StopKey")

            ' Set items for key selection on stop/ start key modifier and make windows able to display them and remember them, but with proper names
            Dim allModifierIDs As String() = [Enum].GetNames(GetType(frm_Main.KeyModifier))
            Dim allModifierValues As Integer() = [Enum].GetValues(GetType(frm_Main.KeyModifier))
            Dim allModifiers As New Dictionary(Of String, Integer)
            For i As Integer = 0 To allModifierIDs.Length - 1
                allModifiers.Add(allModifierIDs(i), allModifierValues(i))
            Next

            ' A BindingSource over the dictionary lists KeyValuePair items: the name is shown and
            ' the integer value is written to the setting through SelectedValue.
            cbb_StartKeyModifier.DataSource = New BindingSource(allModifiers, Nothing)
            cbb_StartKeyModifier.DataBindings.Clear()
            cbb_StartKeyModifier.DisplayMember = "Key"
            cbb_StartKeyModifier.ValueMember = "Value"
            cbb_StartKeyModifier.DataBindings.Add("SelectedValue", My.Settings, "StartKeyModifier")
            cbb_StopKeyModifier.DataSource = New BindingSource(allModifiers, Nothing)
            cbb_StopKeyModifier.DataBindings.Clear()
            cbb_StopKeyModifier.DisplayMember = "Key"
            cbb_StopKeyModifier.ValueMember = "Value"
            cbb_StopKeyModifier.DataBindings.Add("SelectedValue", My.Settings, "StopKeyModifier")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "EMail Options"
    ''' <summary>
    ''' A provider template whose placeholder address, server, port and SSL flag can be copied into
    ''' the email fields.
    ''' </summary>
    Public Class EmailConfig
        Public Property Provider As String
        Public Property Email As String
        Public Property SMTP As String
        Public Property Port As Integer
        Public Property SSL As Boolean

        Public Sub New(m_Provider As String, m_Email As String, m_SMTP As String, m_Port As Integer, m_SSL As Boolean)
            Provider = m_Provider
            Email = m_Email
            SMTP = m_SMTP
            Port = m_Port
            SSL = m_SSL
        End Sub

        ''' <summary>
        ''' Writes into frm_Settings, the form's default instance. It blanks the password and
        ''' focuses that box, and the text changes raise InformationChanged, which disables Save.
        ''' </summary>
        Public Sub Load()
            With frm_Settings
                .tb_User.Text = Email
                .tb_Password.Text = ""
                .tb_SMTP.Text = SMTP
                .tb_Port.Text = Port
                .chb_SSL.Checked = SSL

                .tb_Password.Focus()
            End With
        End Sub
    End Class

    ''' <summary>
    ''' Filled once per form instance in Config_Email_Load and bound to cbb_PreConfigs.
    ''' </summary>
    Private PreConfigurations As New List(Of EmailConfig)

    ''' <summary>
    ''' The stored password is kept encrypted and decrypted with cCrypt using 256 and "mailconfig";
    ''' filling the boxes raises InformationChanged, so Save starts disabled.
    ''' </summary>
    Private Sub Config_Email_Load()
        PreConfigurations.Add(New EmailConfig("WEB.DE", "youremail@web.de", "smtp.web.de", 587, True))
        PreConfigurations.Add(New EmailConfig("Yahoo!", "youremail@yahoo.com", "smtp.mail.yahoo.com", 465, True))
        PreConfigurations.Add(New EmailConfig("Gmail", "youremail@gmail.com", "smtp.gmail.com", 587, True))
        PreConfigurations.Add(New EmailConfig("Freenet", "youremail@freenet.com", "mx.freenet.de", 465, True))
        PreConfigurations.Add(New EmailConfig("Outlook", "youremail@outlook.com", "smtp-mail.outlook.com", 587, True))
        PreConfigurations.Add(New EmailConfig("T-Online", "youremail@t-online.de", "securesmtp.t-online.de", 465, True))
        PreConfigurations.Add(New EmailConfig("Vodafone", "youremail@vodafone.de", "smtp.vodafone.de", 587, True))
        PreConfigurations.Add(New EmailConfig("O2", "youremail@o2online.de", "smtp.o2online.de", 587, True))
        PreConfigurations.Add(New EmailConfig("Firemail", "youremail@firemail.de", "firemail.de", 587, True))

        ' Setzen der email Optionen
        With My.Settings
            tb_User.Text = .MailID
            ' An empty stored password, as left by the delete button, skips decryption and leaves
            ' the password box as it is.
            If Not .MailPW = String.Empty Then
                Dim cc As New cCrypt
                cc.Decrypt(256, .MailPW, "mailconfig")
                tb_Password.Text = cc.DecryptedString
            End If
            tb_Subject.Text = .MailSubject
            tb_Body.Text = .MailBody
            tb_SMTP.Text = .MailSMTP
            tb_Port.Text = .MailPort
            chb_SSL.Checked = .MailSSL
        End With

        ' Setzen der eMailvorlagen
        cbb_PreConfigs.DataSource = PreConfigurations
        cbb_PreConfigs.DisplayMember = "Provider"
    End Sub

    ''' <summary>
    ''' Encrypts with the same 256 and "mailconfig" arguments that Config_Email_Load decrypts with,
    ''' so the two must stay in step. A non-numeric port throws at the MailPort assignment after the
    ''' earlier fields are already written, and the catch shows the message.
    ''' </summary>
    Private Sub btn_SaveConfig_Click(sender As Object, e As EventArgs) Handles btn_SaveConfig.Click
        Try
            Dim cc As New cCrypt
            cc.Encrypt(256, tb_Password.Text, "mailconfig")

            With My.Settings
                .MailID = tb_User.Text
                .MailPW = cc.EncryptedString
                .MailSubject = tb_Subject.Text
                .MailBody = tb_Body.Text
                .MailSMTP = tb_SMTP.Text
                .MailPort = tb_Port.Text
                .MailSSL = chb_SSL.Checked
            End With

            ' Disabled after saving, so another save needs a new successful test.
            btn_SaveConfig.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, My.Resources.TitMailMailError)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every mail setting and text box, with SSL back to True. The box changes raise
    ''' InformationChanged, which disables Save.
    ''' </summary>
    Private Sub btn_KonfigLöschen_Click(sender As Object, e As EventArgs) Handles btn_KonfigLöschen.Click
        ' Alle Mail Einstellungen löschen
        With My.Settings
            .MailID = ""
            .MailPW = ""
            .MailSubject = ""
            .MailBody = ""
            .MailSMTP = ""
            .MailPort = 0
            .MailSSL = True
        End With

        tb_User.Text = ""
        tb_Password.Text = ""
        tb_Subject.Text = ""
        tb_Body.Text = ""
        tb_SMTP.Text = ""
        tb_Port.Text = 0
        chb_SSL.Checked = True
    End Sub

    ''' <summary>
    ''' Copies the selected template into the text boxes; the password must then be typed and tested
    ''' before Save is enabled again.
    ''' </summary>
    Private Sub btn_LoadPreConfig_Click(sender As Object, e As EventArgs) Handles btn_LoadPreConfig.Click
        If PreConfigurations.Count > 0 Then
            btn_SaveConfig.Enabled = False
            PreConfigurations.Item(cbb_PreConfigs.SelectedIndex).Load()
        End If
    End Sub

    ''' <summary>
    ''' Checks each field in turn and throws its resource message on the first gap, then sends a
    ''' mail from the user address to itself. Only a completed send enables Save; any failure,
    ''' including a non-numeric port, disables it and shows the message.
    ''' </summary>
    Private Sub btn_TestConfig_Click(sender As Object, e As EventArgs) Handles btn_TestConfig.Click
        Dim mail As System.Net.Mail.SmtpClient = Nothing
        Try
            ' Only a rough shape check: "a@b" fails for lack of a dot, while "@." passes.
            If tb_User.Text = "" Or Not tb_User.Text.Contains("@") Or Not tb_User.Text.Contains(".") Then
                Throw New Exception(My.Resources.ErrMailNoValidUser)
            End If

            If tb_Password.Text = "" Then
                Throw New Exception(My.Resources.ErrMailNoPasswordEntered)
            End If

            If tb_Subject.Text = "" Then
                Throw New Exception(My.Resources.ErrMailNoSubjectEntered)
            End If

            If tb_SMTP.Text = "" Then
                Throw New Exception(My.Resources.ErrMailNoSMTPEntered)
            End If

            If tb_Port.Text = "" Then
                Throw New Exception(My.Resources.ErrMailNoPortEntered)
            End If

            mail = New System.Net.Mail.SmtpClient(tb_SMTP.Text)
            mail.Credentials = New Net.NetworkCredential(tb_User.Text, tb_Password.Text)
            mail.Port = tb_Port.Text
            mail.EnableSsl = chb_SSL.Checked
            mail.Send(tb_User.Text, tb_User.Text, tb_Subject.Text, tb_Body.Text)

            btn_SaveConfig.Enabled = True
        Catch ex As Exception
            btn_SaveConfig.Enabled = False
            MsgBox(ex.Message, vbCritical + vbOKOnly, My.Resources.TitMailMailError)
        Finally
            ' The client is disposed whether the send worked or not; it stays Nothing if
            ' validation threw first.
            If mail IsNot Nothing Then mail.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to a mail field or the SSL box means the tested values no longer match, so Save
    ''' must wait for a new test.
    ''' </summary>
    Private Sub InformationChanged(sender As Object, e As EventArgs) Handles tb_User.TextChanged, tb_Password.TextChanged, tb_SMTP.TextChanged, tb_Port.TextChanged, tb_Subject.TextChanged, tb_Body.TextChanged, chb_SSL.CheckedChanged
        btn_SaveConfig.Enabled = False
    End Sub

    ''' <summary>
    ''' Sends with the current text box values, not with My.Settings, and does no validation;
    ''' failures are passed to Log_WriteLine, not shown to the user.
    ''' </summary>
    Public Sub NotificationMail_Senden()
        Dim mail As System.Net.Mail.SmtpClient = Nothing
        Try
            mail = New System.Net.Mail.SmtpClient(tb_SMTP.Text)
            mail.Credentials = New Net.NetworkCredential(tb_User.Text, tb_Password.Text)
            mail.Port = tb_Port.Text
            mail.EnableSsl = chb_SSL.Checked
            mail.Send(tb_User.Text, tb_User.Text, tb_Subject.Text, tb_Body.Text)
        Catch ex As Exception
            Log_WriteLine("Email notification failed", ex.Message)
        Finally
            If mail IsNot Nothing Then mail.Dispose()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Focus moves to the group box so the combo box that just changed no longer holds it.
    ''' </summary>
    Private Sub selectedHotkeyChanged(sender As Object, e As EventArgs) Handles cbb_StartKey.SelectedIndexChanged, cbb_StopKey.SelectedIndexChanged, _
        cbb_StartKeyModifier.SelectedIndexChanged, cbb_StopKeyModifier.SelectedIndexChanged
        ' Makes sure that the selection will be deselected
        gb_gen_Hotkeys.Focus()
    End Sub

    ''' <summary>
    ''' The old hotkeys are unregistered before the keys bound to My.Settings are registered again,
    ''' so edits made in this dialog take effect.
    ''' </summary>
    Private Sub frm_Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Forces the update of hotkeys
        frm_Main.UnregisterHotkeys()
        frm_Main.RegisterHotkeys()
    End Sub

End Class
