<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Settings
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Settings))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gb_Remoting = New System.Windows.Forms.GroupBox()
        Me.chb_WarnOnUnauthorizedTry = New System.Windows.Forms.CheckBox()
        Me.chb_UseRemotePw = New System.Windows.Forms.CheckBox()
        Me.tb_RemotePw = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbb_Language = New System.Windows.Forms.ComboBox()
        Me.gb_gen_Hotkeys = New System.Windows.Forms.GroupBox()
        Me.lbl_Hotkey_Stop = New System.Windows.Forms.Label()
        Me.lbl_Hotkey_Start = New System.Windows.Forms.Label()
        Me.cbb_StopKey = New System.Windows.Forms.ComboBox()
        Me.cbb_StartKey = New System.Windows.Forms.ComboBox()
        Me.cbb_StopKeyModifier = New System.Windows.Forms.ComboBox()
        Me.cbb_StartKeyModifier = New System.Windows.Forms.ComboBox()
        Me.gb_gen_Skin = New System.Windows.Forms.GroupBox()
        Me.cbb_Skins = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btn_KonfigLöschen = New System.Windows.Forms.Button()
        Me.btn_TestConfig = New System.Windows.Forms.Button()
        Me.gb_PreConfigs = New System.Windows.Forms.GroupBox()
        Me.cbb_PreConfigs = New System.Windows.Forms.ComboBox()
        Me.btn_LoadPreConfig = New System.Windows.Forms.Button()
        Me.btn_SaveConfig = New System.Windows.Forms.Button()
        Me.gb_Userdata = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_User = New System.Windows.Forms.Label()
        Me.tb_User = New System.Windows.Forms.TextBox()
        Me.tb_Password = New System.Windows.Forms.TextBox()
        Me.gb_ServerConfig = New System.Windows.Forms.GroupBox()
        Me.chb_SSL = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tb_SMTP = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_Port = New System.Windows.Forms.TextBox()
        Me.gb_Content = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_Subject = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_Body = New System.Windows.Forms.TextBox()
        Me.il_Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.tt_Settings = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gb_Remoting.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb_gen_Hotkeys.SuspendLayout()
        Me.gb_gen_Skin.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gb_PreConfigs.SuspendLayout()
        Me.gb_Userdata.SuspendLayout()
        Me.gb_ServerConfig.SuspendLayout()
        Me.gb_Content.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.ImageList = Me.il_Icons
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = My.MySettings.Default.Hauptfarbe
        Me.TabPage1.Controls.Add(Me.gb_Remoting)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.gb_gen_Hotkeys)
        Me.TabPage1.Controls.Add(Me.gb_gen_Skin)
        Me.TabPage1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        '
        'gb_Remoting
        '
        Me.gb_Remoting.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_Remoting.Controls.Add(Me.chb_WarnOnUnauthorizedTry)
        Me.gb_Remoting.Controls.Add(Me.chb_UseRemotePw)
        Me.gb_Remoting.Controls.Add(Me.tb_RemotePw)
        Me.gb_Remoting.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_Remoting.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.gb_Remoting, "gb_Remoting")
        Me.gb_Remoting.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_Remoting.Name = "gb_Remoting"
        Me.gb_Remoting.TabStop = False
        '
        'chb_WarnOnUnauthorizedTry
        '
        resources.ApplyResources(Me.chb_WarnOnUnauthorizedTry, "chb_WarnOnUnauthorizedTry")
        Me.chb_WarnOnUnauthorizedTry.Checked = My.MySettings.Default.WarnOnUnauthRemoteAttempt
        Me.chb_WarnOnUnauthorizedTry.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseRemotePw", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_WarnOnUnauthorizedTry.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_WarnOnUnauthorizedTry.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "WarnOnUnauthRemoteAttempt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_WarnOnUnauthorizedTry.Enabled = My.MySettings.Default.UseRemotePw
        Me.chb_WarnOnUnauthorizedTry.ForeColor = My.MySettings.Default.Textfarbe
        Me.chb_WarnOnUnauthorizedTry.Name = "chb_WarnOnUnauthorizedTry"
        Me.tt_Settings.SetToolTip(Me.chb_WarnOnUnauthorizedTry, resources.GetString("chb_WarnOnUnauthorizedTry.ToolTip"))
        Me.chb_WarnOnUnauthorizedTry.UseVisualStyleBackColor = True
        '
        'chb_UseRemotePw
        '
        resources.ApplyResources(Me.chb_UseRemotePw, "chb_UseRemotePw")
        Me.chb_UseRemotePw.Checked = My.MySettings.Default.UseRemotePw
        Me.chb_UseRemotePw.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UseRemotePw", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_UseRemotePw.Name = "chb_UseRemotePw"
        Me.tt_Settings.SetToolTip(Me.chb_UseRemotePw, resources.GetString("chb_UseRemotePw.ToolTip"))
        Me.chb_UseRemotePw.UseVisualStyleBackColor = True
        '
        'tb_RemotePw
        '
        Me.tb_RemotePw.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "RemotePw", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tb_RemotePw.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "UseRemotePw", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tb_RemotePw.Enabled = My.MySettings.Default.UseRemotePw
        resources.ApplyResources(Me.tb_RemotePw, "tb_RemotePw")
        Me.tb_RemotePw.Name = "tb_RemotePw"
        Me.tb_RemotePw.Text = My.MySettings.Default.RemotePw
        Me.tt_Settings.SetToolTip(Me.tb_RemotePw, resources.GetString("tb_RemotePw.ToolTip"))
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = My.MySettings.Default.Hauptfarbe
        Me.GroupBox1.Controls.Add(Me.cbb_Language)
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GroupBox1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = My.MySettings.Default.Textfarbe
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'cbb_Language
        '
        Me.cbb_Language.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbb_Language, "cbb_Language")
        Me.cbb_Language.FormattingEnabled = True
        Me.cbb_Language.Items.AddRange(New Object() {resources.GetString("cbb_Language.Items"), resources.GetString("cbb_Language.Items1")})
        Me.cbb_Language.Name = "cbb_Language"
        '
        'gb_gen_Hotkeys
        '
        Me.gb_gen_Hotkeys.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_gen_Hotkeys.Controls.Add(Me.lbl_Hotkey_Stop)
        Me.gb_gen_Hotkeys.Controls.Add(Me.lbl_Hotkey_Start)
        Me.gb_gen_Hotkeys.Controls.Add(Me.cbb_StopKey)
        Me.gb_gen_Hotkeys.Controls.Add(Me.cbb_StartKey)
        Me.gb_gen_Hotkeys.Controls.Add(Me.cbb_StopKeyModifier)
        Me.gb_gen_Hotkeys.Controls.Add(Me.cbb_StartKeyModifier)
        Me.gb_gen_Hotkeys.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_gen_Hotkeys.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.gb_gen_Hotkeys, "gb_gen_Hotkeys")
        Me.gb_gen_Hotkeys.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_gen_Hotkeys.Name = "gb_gen_Hotkeys"
        Me.gb_gen_Hotkeys.TabStop = False
        '
        'lbl_Hotkey_Stop
        '
        resources.ApplyResources(Me.lbl_Hotkey_Stop, "lbl_Hotkey_Stop")
        Me.lbl_Hotkey_Stop.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Hotkey_Stop.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Hotkey_Stop.Name = "lbl_Hotkey_Stop"
        '
        'lbl_Hotkey_Start
        '
        resources.ApplyResources(Me.lbl_Hotkey_Start, "lbl_Hotkey_Start")
        Me.lbl_Hotkey_Start.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Hotkey_Start.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Hotkey_Start.Name = "lbl_Hotkey_Start"
        '
        'cbb_StopKey
        '
        Me.cbb_StopKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbb_StopKey, "cbb_StopKey")
        Me.cbb_StopKey.FormattingEnabled = True
        Me.cbb_StopKey.Name = "cbb_StopKey"
        '
        'cbb_StartKey
        '
        Me.cbb_StartKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbb_StartKey, "cbb_StartKey")
        Me.cbb_StartKey.FormattingEnabled = True
        Me.cbb_StartKey.Name = "cbb_StartKey"
        '
        'cbb_StopKeyModifier
        '
        Me.cbb_StopKeyModifier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbb_StopKeyModifier, "cbb_StopKeyModifier")
        Me.cbb_StopKeyModifier.FormattingEnabled = True
        Me.cbb_StopKeyModifier.Name = "cbb_StopKeyModifier"
        '
        'cbb_StartKeyModifier
        '
        Me.cbb_StartKeyModifier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbb_StartKeyModifier, "cbb_StartKeyModifier")
        Me.cbb_StartKeyModifier.FormattingEnabled = True
        Me.cbb_StartKeyModifier.Name = "cbb_StartKeyModifier"
        '
        'gb_gen_Skin
        '
        Me.gb_gen_Skin.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_gen_Skin.Controls.Add(Me.cbb_Skins)
        Me.gb_gen_Skin.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_gen_Skin.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.gb_gen_Skin, "gb_gen_Skin")
        Me.gb_gen_Skin.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_gen_Skin.Name = "gb_gen_Skin"
        Me.gb_gen_Skin.TabStop = False
        '
        'cbb_Skins
        '
        Me.cbb_Skins.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbb_Skins, "cbb_Skins")
        Me.cbb_Skins.FormattingEnabled = True
        Me.cbb_Skins.Name = "cbb_Skins"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = My.MySettings.Default.Hauptfarbe
        Me.TabPage2.Controls.Add(Me.btn_KonfigLöschen)
        Me.TabPage2.Controls.Add(Me.btn_TestConfig)
        Me.TabPage2.Controls.Add(Me.gb_PreConfigs)
        Me.TabPage2.Controls.Add(Me.btn_SaveConfig)
        Me.TabPage2.Controls.Add(Me.gb_Userdata)
        Me.TabPage2.Controls.Add(Me.gb_ServerConfig)
        Me.TabPage2.Controls.Add(Me.gb_Content)
        Me.TabPage2.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        '
        'btn_KonfigLöschen
        '
        Me.btn_KonfigLöschen.BackgroundImage = My.Resources.Resources.stop_record
        resources.ApplyResources(Me.btn_KonfigLöschen, "btn_KonfigLöschen")
        Me.btn_KonfigLöschen.Name = "btn_KonfigLöschen"
        Me.tt_Settings.SetToolTip(Me.btn_KonfigLöschen, resources.GetString("btn_KonfigLöschen.ToolTip"))
        Me.btn_KonfigLöschen.UseVisualStyleBackColor = True
        '
        'btn_TestConfig
        '
        resources.ApplyResources(Me.btn_TestConfig, "btn_TestConfig")
        Me.btn_TestConfig.Name = "btn_TestConfig"
        Me.tt_Settings.SetToolTip(Me.btn_TestConfig, resources.GetString("btn_TestConfig.ToolTip"))
        Me.btn_TestConfig.UseVisualStyleBackColor = True
        '
        'gb_PreConfigs
        '
        Me.gb_PreConfigs.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_PreConfigs.Controls.Add(Me.cbb_PreConfigs)
        Me.gb_PreConfigs.Controls.Add(Me.btn_LoadPreConfig)
        Me.gb_PreConfigs.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_PreConfigs.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.gb_PreConfigs, "gb_PreConfigs")
        Me.gb_PreConfigs.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_PreConfigs.Name = "gb_PreConfigs"
        Me.gb_PreConfigs.TabStop = False
        '
        'cbb_PreConfigs
        '
        Me.cbb_PreConfigs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbb_PreConfigs, "cbb_PreConfigs")
        Me.cbb_PreConfigs.FormattingEnabled = True
        Me.cbb_PreConfigs.Name = "cbb_PreConfigs"
        Me.tt_Settings.SetToolTip(Me.cbb_PreConfigs, resources.GetString("cbb_PreConfigs.ToolTip"))
        '
        'btn_LoadPreConfig
        '
        resources.ApplyResources(Me.btn_LoadPreConfig, "btn_LoadPreConfig")
        Me.btn_LoadPreConfig.Name = "btn_LoadPreConfig"
        Me.tt_Settings.SetToolTip(Me.btn_LoadPreConfig, resources.GetString("btn_LoadPreConfig.ToolTip"))
        Me.btn_LoadPreConfig.UseVisualStyleBackColor = True
        '
        'btn_SaveConfig
        '
        resources.ApplyResources(Me.btn_SaveConfig, "btn_SaveConfig")
        Me.btn_SaveConfig.Name = "btn_SaveConfig"
        Me.tt_Settings.SetToolTip(Me.btn_SaveConfig, resources.GetString("btn_SaveConfig.ToolTip"))
        Me.btn_SaveConfig.UseVisualStyleBackColor = True
        '
        'gb_Userdata
        '
        Me.gb_Userdata.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_Userdata.Controls.Add(Me.Label3)
        Me.gb_Userdata.Controls.Add(Me.lbl_User)
        Me.gb_Userdata.Controls.Add(Me.tb_User)
        Me.gb_Userdata.Controls.Add(Me.tb_Password)
        Me.gb_Userdata.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_Userdata.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.gb_Userdata, "gb_Userdata")
        Me.gb_Userdata.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_Userdata.Name = "gb_Userdata"
        Me.gb_Userdata.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label3.ForeColor = My.MySettings.Default.Textfarbe
        Me.Label3.Name = "Label3"
        '
        'lbl_User
        '
        resources.ApplyResources(Me.lbl_User, "lbl_User")
        Me.lbl_User.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_User.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_User.Name = "lbl_User"
        '
        'tb_User
        '
        resources.ApplyResources(Me.tb_User, "tb_User")
        Me.tb_User.Name = "tb_User"
        '
        'tb_Password
        '
        resources.ApplyResources(Me.tb_Password, "tb_Password")
        Me.tb_Password.Name = "tb_Password"
        '
        'gb_ServerConfig
        '
        Me.gb_ServerConfig.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_ServerConfig.Controls.Add(Me.chb_SSL)
        Me.gb_ServerConfig.Controls.Add(Me.Label4)
        Me.gb_ServerConfig.Controls.Add(Me.tb_SMTP)
        Me.gb_ServerConfig.Controls.Add(Me.Label5)
        Me.gb_ServerConfig.Controls.Add(Me.tb_Port)
        Me.gb_ServerConfig.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_ServerConfig.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.gb_ServerConfig, "gb_ServerConfig")
        Me.gb_ServerConfig.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_ServerConfig.Name = "gb_ServerConfig"
        Me.gb_ServerConfig.TabStop = False
        '
        'chb_SSL
        '
        resources.ApplyResources(Me.chb_SSL, "chb_SSL")
        Me.chb_SSL.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_SSL.ForeColor = My.MySettings.Default.Textfarbe
        Me.chb_SSL.Name = "chb_SSL"
        Me.chb_SSL.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label4.ForeColor = My.MySettings.Default.Textfarbe
        Me.Label4.Name = "Label4"
        '
        'tb_SMTP
        '
        resources.ApplyResources(Me.tb_SMTP, "tb_SMTP")
        Me.tb_SMTP.Name = "tb_SMTP"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label5.ForeColor = My.MySettings.Default.Textfarbe
        Me.Label5.Name = "Label5"
        '
        'tb_Port
        '
        resources.ApplyResources(Me.tb_Port, "tb_Port")
        Me.tb_Port.Name = "tb_Port"
        '
        'gb_Content
        '
        Me.gb_Content.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_Content.Controls.Add(Me.Label2)
        Me.gb_Content.Controls.Add(Me.tb_Subject)
        Me.gb_Content.Controls.Add(Me.Label1)
        Me.gb_Content.Controls.Add(Me.tb_Body)
        Me.gb_Content.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_Content.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.gb_Content, "gb_Content")
        Me.gb_Content.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_Content.Name = "gb_Content"
        Me.gb_Content.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label2.ForeColor = My.MySettings.Default.Textfarbe
        Me.Label2.Name = "Label2"
        '
        'tb_Subject
        '
        resources.ApplyResources(Me.tb_Subject, "tb_Subject")
        Me.tb_Subject.Name = "tb_Subject"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.ForeColor = My.MySettings.Default.Textfarbe
        Me.Label1.Name = "Label1"
        '
        'tb_Body
        '
        resources.ApplyResources(Me.tb_Body, "tb_Body")
        Me.tb_Body.Name = "tb_Body"
        '
        'il_Icons
        '
        Me.il_Icons.ImageStream = CType(resources.GetObject("il_Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.il_Icons.Images.SetKeyName(0, "1399609379_12616.ico")
        Me.il_Icons.Images.SetKeyName(1, "1399609399_17539.ico")
        '
        'frm_Settings
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = My.MySettings.Default.Hauptfarbe
        Me.Controls.Add(Me.TabControl1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Settings"
        Me.ShowInTaskbar = False
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.gb_Remoting.ResumeLayout(False)
        Me.gb_Remoting.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.gb_gen_Hotkeys.ResumeLayout(False)
        Me.gb_gen_Hotkeys.PerformLayout()
        Me.gb_gen_Skin.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.gb_PreConfigs.ResumeLayout(False)
        Me.gb_Userdata.ResumeLayout(False)
        Me.gb_Userdata.PerformLayout()
        Me.gb_ServerConfig.ResumeLayout(False)
        Me.gb_ServerConfig.PerformLayout()
        Me.gb_Content.ResumeLayout(False)
        Me.gb_Content.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn_TestConfig As System.Windows.Forms.Button
    Friend WithEvents gb_PreConfigs As System.Windows.Forms.GroupBox
    Friend WithEvents cbb_PreConfigs As System.Windows.Forms.ComboBox
    Friend WithEvents btn_LoadPreConfig As System.Windows.Forms.Button
    Friend WithEvents btn_SaveConfig As System.Windows.Forms.Button
    Friend WithEvents gb_Userdata As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_User As System.Windows.Forms.Label
    Friend WithEvents tb_User As System.Windows.Forms.TextBox
    Friend WithEvents tb_Password As System.Windows.Forms.TextBox
    Friend WithEvents gb_ServerConfig As System.Windows.Forms.GroupBox
    Friend WithEvents chb_SSL As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tb_SMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tb_Port As System.Windows.Forms.TextBox
    Friend WithEvents gb_Content As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_Subject As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_Body As System.Windows.Forms.TextBox
    Friend WithEvents il_Icons As System.Windows.Forms.ImageList
    Friend WithEvents gb_gen_Skin As System.Windows.Forms.GroupBox
    Friend WithEvents cbb_Skins As System.Windows.Forms.ComboBox
    Friend WithEvents gb_gen_Hotkeys As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbb_Language As System.Windows.Forms.ComboBox
    Friend WithEvents tt_Settings As System.Windows.Forms.ToolTip
    Friend WithEvents cbb_StartKeyModifier As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_StopKeyModifier As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_StopKey As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_StartKey As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Hotkey_Stop As System.Windows.Forms.Label
    Friend WithEvents lbl_Hotkey_Start As System.Windows.Forms.Label
    Friend WithEvents btn_KonfigLöschen As System.Windows.Forms.Button
    Friend WithEvents gb_Remoting As System.Windows.Forms.GroupBox
    Friend WithEvents tb_RemotePw As System.Windows.Forms.TextBox
    Friend WithEvents chb_UseRemotePw As System.Windows.Forms.CheckBox
    Friend WithEvents chb_WarnOnUnauthorizedTry As System.Windows.Forms.CheckBox
End Class
