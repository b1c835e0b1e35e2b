<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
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

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Simple_Script_Creator.frm_Main))
        Me.gb_Scripts = New System.Windows.Forms.GroupBox
        Me.chb_MinimizeAtScriptstart = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chb_ShutdownOnFinish = New System.Windows.Forms.CheckBox
        Me.chb_MailOnFinish = New System.Windows.Forms.CheckBox
        Me.lbl_OnFinish = New System.Windows.Forms.Label
        Me.lbl_Loop = New System.Windows.Forms.Label
        Me.btn_AddScript = New System.Windows.Forms.Button
        Me.cbb_Scripts = New System.Windows.Forms.ComboBox
        Me.cms_cbbScripts = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_ScriptAusführen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_ScriptUmbenennen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_ScriptLöschen = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_RunScript = New System.Windows.Forms.Button
        Me.btn_StopScript = New System.Windows.Forms.Button
        Me.rbtn_Loop = New System.Windows.Forms.RadioButton
        Me.rbtn_LoopXTimes = New System.Windows.Forms.RadioButton
        Me.rbtn_DontLoop = New System.Windows.Forms.RadioButton
        Me.nud_LoopXTimes = New System.Windows.Forms.NumericUpDown
        Me.ts_Menu = New System.Windows.Forms.ToolStrip
        Me.btn_Settings = New System.Windows.Forms.ToolStripButton
        Me.btn_Remote = New System.Windows.Forms.ToolStripButton
        Me.btn_YouTube2 = New System.Windows.Forms.ToolStripButton
        Me.btn_Spenden = New System.Windows.Forms.ToolStripButton
        Me.gb_Steps = New System.Windows.Forms.GroupBox
        Me.prgrb_Steps = New Simple_Script_Creator.sscProgressBar
        Me.dgv_Steps = New System.Windows.Forms.DataGridView
        Me.cDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cParameter = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStatus = New System.Windows.Forms.DataGridViewImageColumn
        Me.cms_dgvSteps = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Step_Preview = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Step_Bearbeiten = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Step_Löschen = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_RecordNewScript = New System.Windows.Forms.Button
        Me.btn_MoveStepDown = New System.Windows.Forms.Button
        Me.btn_MoveStepUp = New System.Windows.Forms.Button
        Me.btn_SaveScript = New System.Windows.Forms.Button
        Me.gb_EditStep = New System.Windows.Forms.GroupBox
        Me.btn_SaveStep = New System.Windows.Forms.Button
        Me.tc_StepEditing = New System.Windows.Forms.TabControl
        Me.tp_click = New System.Windows.Forms.TabPage
        Me.tlp_click = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.nud_ClickDelay = New System.Windows.Forms.NumericUpDown
        Me.lbl_sleepclick = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.btn_ShowCoordinate = New System.Windows.Forms.Button
        Me.nud_Clicks = New System.Windows.Forms.NumericUpDown
        Me.btn_SelectCoordinates = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.lbl_x = New System.Windows.Forms.Label
        Me.nud_Coordinate_X = New System.Windows.Forms.NumericUpDown
        Me.lbl_y = New System.Windows.Forms.Label
        Me.nud_Coordinate_Y = New System.Windows.Forms.NumericUpDown
        Me.lbl_Coords = New System.Windows.Forms.Label
        Me.lbl_Clicks = New System.Windows.Forms.Label
        Me.lbl_Delay = New System.Windows.Forms.Label
        Me.tp_sleep = New System.Windows.Forms.TabPage
        Me.lbl_sleepms = New System.Windows.Forms.Label
        Me.nud_Sleeptime = New System.Windows.Forms.NumericUpDown
        Me.lbl_Sleeptime = New System.Windows.Forms.Label
        Me.tp_waitwindowactive = New System.Windows.Forms.TabPage
        Me.tb_WWAWindow = New System.Windows.Forms.TextBox
        Me.btn_SelectWindowToWaitFor = New System.Windows.Forms.Button
        Me.lbl_WWA = New System.Windows.Forms.Label
        Me.tp_send = New System.Windows.Forms.TabPage
        Me.tb_KeysToSend = New System.Windows.Forms.TextBox
        Me.lbl_KeysToSend = New System.Windows.Forms.Label
        Me.tp_run = New System.Windows.Forms.TabPage
        Me.chb_SetForeground = New System.Windows.Forms.CheckBox
        Me.tb_AppPath = New System.Windows.Forms.TextBox
        Me.btn_SelectAppPath = New System.Windows.Forms.Button
        Me.lbl_ApplicationPath = New System.Windows.Forms.Label
        Me.tp_note = New System.Windows.Forms.TabPage
        Me.tb_Note = New System.Windows.Forms.TextBox
        Me.lbl_Note = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_AddStep = New System.Windows.Forms.Button
        Me.btn_DeleteStep = New System.Windows.Forms.Button
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.pb_Ad = New System.Windows.Forms.PictureBox
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.gb_Scripts.SuspendLayout()
        Me.cms_cbbScripts.SuspendLayout()
        CType(Me.nud_LoopXTimes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ts_Menu.SuspendLayout()
        Me.gb_Steps.SuspendLayout()
        CType(Me.dgv_Steps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cms_dgvSteps.SuspendLayout()
        Me.gb_EditStep.SuspendLayout()
        Me.tc_StepEditing.SuspendLayout()
        Me.tp_click.SuspendLayout()
        Me.tlp_click.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.nud_ClickDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.nud_Clicks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.nud_Coordinate_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Coordinate_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_sleep.SuspendLayout()
        CType(Me.nud_Sleeptime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_waitwindowactive.SuspendLayout()
        Me.tp_send.SuspendLayout()
        Me.tp_run.SuspendLayout()
        Me.tp_note.SuspendLayout()
        CType(Me.pb_Ad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gb_Scripts
        '
        resources.ApplyResources(Me.gb_Scripts, "gb_Scripts")
        Me.gb_Scripts.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_Scripts.Controls.Add(Me.chb_MinimizeAtScriptstart)
        Me.gb_Scripts.Controls.Add(Me.Label1)
        Me.gb_Scripts.Controls.Add(Me.chb_ShutdownOnFinish)
        Me.gb_Scripts.Controls.Add(Me.chb_MailOnFinish)
        Me.gb_Scripts.Controls.Add(Me.lbl_OnFinish)
        Me.gb_Scripts.Controls.Add(Me.lbl_Loop)
        Me.gb_Scripts.Controls.Add(Me.btn_AddScript)
        Me.gb_Scripts.Controls.Add(Me.cbb_Scripts)
        Me.gb_Scripts.Controls.Add(Me.btn_RunScript)
        Me.gb_Scripts.Controls.Add(Me.btn_StopScript)
        Me.gb_Scripts.Controls.Add(Me.rbtn_Loop)
        Me.gb_Scripts.Controls.Add(Me.rbtn_LoopXTimes)
        Me.gb_Scripts.Controls.Add(Me.rbtn_DontLoop)
        Me.gb_Scripts.Controls.Add(Me.nud_LoopXTimes)
        Me.gb_Scripts.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_Scripts.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_Scripts.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_Scripts.Name = "gb_Scripts"
        Me.gb_Scripts.TabStop = False
        Me.tt.SetToolTip(Me.gb_Scripts, resources.GetString("gb_Scripts.ToolTip"))
        '
        'chb_MinimizeAtScriptstart
        '
        resources.ApplyResources(Me.chb_MinimizeAtScriptstart, "chb_MinimizeAtScriptstart")
        Me.chb_MinimizeAtScriptstart.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_MinimizeAtScriptstart.ForeColor = My.MySettings.Default.Textfarbe
        Me.chb_MinimizeAtScriptstart.Name = "chb_MinimizeAtScriptstart"
        Me.tt.SetToolTip(Me.chb_MinimizeAtScriptstart, resources.GetString("chb_MinimizeAtScriptstart.ToolTip"))
        Me.chb_MinimizeAtScriptstart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Label1.ForeColor = My.MySettings.Default.Textfarbe
        Me.Label1.Name = "Label1"
        Me.Label1.Tag = "Microsoft Sans Serif; 12pt; style=Bold, Underline"
        Me.tt.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'chb_ShutdownOnFinish
        '
        resources.ApplyResources(Me.chb_ShutdownOnFinish, "chb_ShutdownOnFinish")
        Me.chb_ShutdownOnFinish.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_ShutdownOnFinish.ForeColor = My.MySettings.Default.Textfarbe
        Me.chb_ShutdownOnFinish.Name = "chb_ShutdownOnFinish"
        Me.tt.SetToolTip(Me.chb_ShutdownOnFinish, resources.GetString("chb_ShutdownOnFinish.ToolTip"))
        Me.chb_ShutdownOnFinish.UseVisualStyleBackColor = True
        '
        'chb_MailOnFinish
        '
        resources.ApplyResources(Me.chb_MailOnFinish, "chb_MailOnFinish")
        Me.chb_MailOnFinish.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_MailOnFinish.ForeColor = My.MySettings.Default.Textfarbe
        Me.chb_MailOnFinish.Name = "chb_MailOnFinish"
        Me.tt.SetToolTip(Me.chb_MailOnFinish, resources.GetString("chb_MailOnFinish.ToolTip"))
        Me.chb_MailOnFinish.UseVisualStyleBackColor = True
        '
        'lbl_OnFinish
        '
        resources.ApplyResources(Me.lbl_OnFinish, "lbl_OnFinish")
        Me.lbl_OnFinish.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_OnFinish.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_OnFinish.Name = "lbl_OnFinish"
        Me.lbl_OnFinish.Tag = "Microsoft Sans Serif; 12pt; style=Bold, Underline"
        Me.tt.SetToolTip(Me.lbl_OnFinish, resources.GetString("lbl_OnFinish.ToolTip"))
        '
        'lbl_Loop
        '
        resources.ApplyResources(Me.lbl_Loop, "lbl_Loop")
        Me.lbl_Loop.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Loop.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Loop.Name = "lbl_Loop"
        Me.lbl_Loop.Tag = "Microsoft Sans Serif; 12pt; style=Bold, Underline"
        Me.tt.SetToolTip(Me.lbl_Loop, resources.GetString("lbl_Loop.ToolTip"))
        '
        'btn_AddScript
        '
        resources.ApplyResources(Me.btn_AddScript, "btn_AddScript")
        Me.btn_AddScript.Name = "btn_AddScript"
        Me.tt.SetToolTip(Me.btn_AddScript, resources.GetString("btn_AddScript.ToolTip"))
        Me.btn_AddScript.UseVisualStyleBackColor = True
        '
        'cbb_Scripts
        '
        resources.ApplyResources(Me.cbb_Scripts, "cbb_Scripts")
        Me.cbb_Scripts.ContextMenuStrip = Me.cms_cbbScripts
        Me.cbb_Scripts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_Scripts.FormattingEnabled = True
        Me.cbb_Scripts.Name = "cbb_Scripts"
        Me.tt.SetToolTip(Me.cbb_Scripts, resources.GetString("cbb_Scripts.ToolTip"))
        '
        'cms_cbbScripts
        '
        resources.ApplyResources(Me.cms_cbbScripts, "cms_cbbScripts")
        Me.cms_cbbScripts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_ScriptAusführen, Me.tsmi_ScriptUmbenennen, Me.tsmi_ScriptLöschen})
        Me.cms_cbbScripts.Name = "cms_cbbScripts"
        Me.tt.SetToolTip(Me.cms_cbbScripts, resources.GetString("cms_cbbScripts.ToolTip"))
        '
        'tsmi_ScriptAusführen
        '
        resources.ApplyResources(Me.tsmi_ScriptAusführen, "tsmi_ScriptAusführen")
        Me.tsmi_ScriptAusführen.Name = "tsmi_ScriptAusführen"
        '
        'tsmi_ScriptUmbenennen
        '
        resources.ApplyResources(Me.tsmi_ScriptUmbenennen, "tsmi_ScriptUmbenennen")
        Me.tsmi_ScriptUmbenennen.Name = "tsmi_ScriptUmbenennen"
        '
        'tsmi_ScriptLöschen
        '
        resources.ApplyResources(Me.tsmi_ScriptLöschen, "tsmi_ScriptLöschen")
        Me.tsmi_ScriptLöschen.Name = "tsmi_ScriptLöschen"
        '
        'btn_RunScript
        '
        resources.ApplyResources(Me.btn_RunScript, "btn_RunScript")
        Me.btn_RunScript.Name = "btn_RunScript"
        Me.tt.SetToolTip(Me.btn_RunScript, resources.GetString("btn_RunScript.ToolTip"))
        Me.btn_RunScript.UseVisualStyleBackColor = True
        '
        'btn_StopScript
        '
        resources.ApplyResources(Me.btn_StopScript, "btn_StopScript")
        Me.btn_StopScript.Name = "btn_StopScript"
        Me.tt.SetToolTip(Me.btn_StopScript, resources.GetString("btn_StopScript.ToolTip"))
        Me.btn_StopScript.UseVisualStyleBackColor = True
        '
        'rbtn_Loop
        '
        resources.ApplyResources(Me.rbtn_Loop, "rbtn_Loop")
        Me.rbtn_Loop.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtn_Loop.ForeColor = My.MySettings.Default.Textfarbe
        Me.rbtn_Loop.Name = "rbtn_Loop"
        Me.tt.SetToolTip(Me.rbtn_Loop, resources.GetString("rbtn_Loop.ToolTip"))
        Me.rbtn_Loop.UseVisualStyleBackColor = True
        '
        'rbtn_LoopXTimes
        '
        resources.ApplyResources(Me.rbtn_LoopXTimes, "rbtn_LoopXTimes")
        Me.rbtn_LoopXTimes.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtn_LoopXTimes.ForeColor = My.MySettings.Default.Textfarbe
        Me.rbtn_LoopXTimes.Name = "rbtn_LoopXTimes"
        Me.tt.SetToolTip(Me.rbtn_LoopXTimes, resources.GetString("rbtn_LoopXTimes.ToolTip"))
        Me.rbtn_LoopXTimes.UseVisualStyleBackColor = True
        '
        'rbtn_DontLoop
        '
        resources.ApplyResources(Me.rbtn_DontLoop, "rbtn_DontLoop")
        Me.rbtn_DontLoop.Checked = True
        Me.rbtn_DontLoop.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtn_DontLoop.ForeColor = My.MySettings.Default.Textfarbe
        Me.rbtn_DontLoop.Name = "rbtn_DontLoop"
        Me.rbtn_DontLoop.TabStop = True
        Me.tt.SetToolTip(Me.rbtn_DontLoop, resources.GetString("rbtn_DontLoop.ToolTip"))
        Me.rbtn_DontLoop.UseVisualStyleBackColor = True
        '
        'nud_LoopXTimes
        '
        resources.ApplyResources(Me.nud_LoopXTimes, "nud_LoopXTimes")
        Me.nud_LoopXTimes.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nud_LoopXTimes.Name = "nud_LoopXTimes"
        Me.tt.SetToolTip(Me.nud_LoopXTimes, resources.GetString("nud_LoopXTimes.ToolTip"))
        Me.nud_LoopXTimes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ts_Menu
        '
        resources.ApplyResources(Me.ts_Menu, "ts_Menu")
        Me.ts_Menu.BackColor = My.MySettings.Default.Hauptfarbe
        Me.ts_Menu.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ts_Menu.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.ts_Menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_Settings, Me.btn_Remote, Me.btn_YouTube2, Me.btn_Spenden})
        Me.ts_Menu.Name = "ts_Menu"
        Me.tt.SetToolTip(Me.ts_Menu, resources.GetString("ts_Menu.ToolTip"))
        '
        'btn_Settings
        '
        resources.ApplyResources(Me.btn_Settings, "btn_Settings")
        Me.btn_Settings.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btn_Settings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_Settings.Image = My.Resources.Resources.settings
        Me.btn_Settings.Name = "btn_Settings"
        '
        'btn_Remote
        '
        resources.ApplyResources(Me.btn_Remote, "btn_Remote")
        Me.btn_Remote.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btn_Remote.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_Remote.Image = My.Resources.Resources.remote_off
        Me.btn_Remote.Name = "btn_Remote"
        '
        'btn_YouTube2
        '
        resources.ApplyResources(Me.btn_YouTube2, "btn_YouTube2")
        Me.btn_YouTube2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btn_YouTube2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_YouTube2.Name = "btn_YouTube2"
        '
        'btn_Spenden
        '
        resources.ApplyResources(Me.btn_Spenden, "btn_Spenden")
        Me.btn_Spenden.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btn_Spenden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btn_Spenden.Image = My.Resources.Resources.btn_donate_de
        Me.btn_Spenden.Name = "btn_Spenden"
        '
        'gb_Steps
        '
        resources.ApplyResources(Me.gb_Steps, "gb_Steps")
        Me.gb_Steps.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_Steps.Controls.Add(Me.prgrb_Steps)
        Me.gb_Steps.Controls.Add(Me.dgv_Steps)
        Me.gb_Steps.Controls.Add(Me.btn_RecordNewScript)
        Me.gb_Steps.Controls.Add(Me.btn_MoveStepDown)
        Me.gb_Steps.Controls.Add(Me.btn_MoveStepUp)
        Me.gb_Steps.Controls.Add(Me.btn_SaveScript)
        Me.gb_Steps.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_Steps.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_Steps.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_Steps.Name = "gb_Steps"
        Me.gb_Steps.TabStop = False
        Me.tt.SetToolTip(Me.gb_Steps, resources.GetString("gb_Steps.ToolTip"))
        '
        'prgrb_Steps
        '
        resources.ApplyResources(Me.prgrb_Steps, "prgrb_Steps")
        Me.prgrb_Steps.Name = "prgrb_Steps"
        Me.tt.SetToolTip(Me.prgrb_Steps, resources.GetString("prgrb_Steps.ToolTip"))
        '
        'dgv_Steps
        '
        resources.ApplyResources(Me.dgv_Steps, "dgv_Steps")
        Me.dgv_Steps.AllowUserToAddRows = False
        Me.dgv_Steps.AllowUserToDeleteRows = False
        Me.dgv_Steps.AllowUserToOrderColumns = True
        Me.dgv_Steps.AllowUserToResizeRows = False
        Me.dgv_Steps.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_Steps.BackgroundColor = My.MySettings.Default.Unterfarbe
        Me.dgv_Steps.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Steps.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cDescription, Me.cParameter, Me.cStatus})
        Me.dgv_Steps.ContextMenuStrip = Me.cms_dgvSteps
        Me.dgv_Steps.DataBindings.Add(New System.Windows.Forms.Binding("BackgroundColor", My.MySettings.Default, "Unterfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dgv_Steps.MultiSelect = False
        Me.dgv_Steps.Name = "dgv_Steps"
        Me.dgv_Steps.ReadOnly = True
        Me.dgv_Steps.RowHeadersVisible = False
        Me.dgv_Steps.RowTemplate.Height = 21
        Me.dgv_Steps.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tt.SetToolTip(Me.dgv_Steps, resources.GetString("dgv_Steps.ToolTip"))
        '
        'cDescription
        '
        Me.cDescription.DataPropertyName = "Art"
        resources.ApplyResources(Me.cDescription, "cDescription")
        Me.cDescription.Name = "cDescription"
        Me.cDescription.ReadOnly = True
        '
        'cParameter
        '
        Me.cParameter.DataPropertyName = "Parameter"
        resources.ApplyResources(Me.cParameter, "cParameter")
        Me.cParameter.Name = "cParameter"
        Me.cParameter.ReadOnly = True
        '
        'cStatus
        '
        Me.cStatus.DataPropertyName = "Status"
        resources.ApplyResources(Me.cStatus, "cStatus")
        Me.cStatus.Name = "cStatus"
        Me.cStatus.ReadOnly = True
        '
        'cms_dgvSteps
        '
        resources.ApplyResources(Me.cms_dgvSteps, "cms_dgvSteps")
        Me.cms_dgvSteps.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Step_Preview, Me.tsmi_Step_Bearbeiten, Me.tsmi_Step_Löschen})
        Me.cms_dgvSteps.Name = "cms_cbbScripts"
        Me.tt.SetToolTip(Me.cms_dgvSteps, resources.GetString("cms_dgvSteps.ToolTip"))
        '
        'tsmi_Step_Preview
        '
        resources.ApplyResources(Me.tsmi_Step_Preview, "tsmi_Step_Preview")
        Me.tsmi_Step_Preview.Name = "tsmi_Step_Preview"
        '
        'tsmi_Step_Bearbeiten
        '
        resources.ApplyResources(Me.tsmi_Step_Bearbeiten, "tsmi_Step_Bearbeiten")
        Me.tsmi_Step_Bearbeiten.Name = "tsmi_Step_Bearbeiten"
        '
        'tsmi_Step_Löschen
        '
        resources.ApplyResources(Me.tsmi_Step_Löschen, "tsmi_Step_Löschen")
        Me.tsmi_Step_Löschen.Name = "tsmi_Step_Löschen"
        '
        'btn_RecordNewScript
        '
        resources.ApplyResources(Me.btn_RecordNewScript, "btn_RecordNewScript")
        Me.btn_RecordNewScript.Name = "btn_RecordNewScript"
        Me.btn_RecordNewScript.Tag = "False"
        Me.tt.SetToolTip(Me.btn_RecordNewScript, resources.GetString("btn_RecordNewScript.ToolTip"))
        Me.btn_RecordNewScript.UseVisualStyleBackColor = True
        '
        'btn_MoveStepDown
        '
        resources.ApplyResources(Me.btn_MoveStepDown, "btn_MoveStepDown")
        Me.btn_MoveStepDown.Name = "btn_MoveStepDown"
        Me.tt.SetToolTip(Me.btn_MoveStepDown, resources.GetString("btn_MoveStepDown.ToolTip"))
        Me.btn_MoveStepDown.UseVisualStyleBackColor = True
        '
        'btn_MoveStepUp
        '
        resources.ApplyResources(Me.btn_MoveStepUp, "btn_MoveStepUp")
        Me.btn_MoveStepUp.Name = "btn_MoveStepUp"
        Me.tt.SetToolTip(Me.btn_MoveStepUp, resources.GetString("btn_MoveStepUp.ToolTip"))
        Me.btn_MoveStepUp.UseVisualStyleBackColor = True
        '
        'btn_SaveScript
        '
        resources.ApplyResources(Me.btn_SaveScript, "btn_SaveScript")
        Me.btn_SaveScript.Name = "btn_SaveScript"
        Me.tt.SetToolTip(Me.btn_SaveScript, resources.GetString("btn_SaveScript.ToolTip"))
        Me.btn_SaveScript.UseVisualStyleBackColor = True
        '
        'gb_EditStep
        '
        resources.ApplyResources(Me.gb_EditStep, "gb_EditStep")
        Me.gb_EditStep.BackColor = My.MySettings.Default.Hauptfarbe
        Me.gb_EditStep.Controls.Add(Me.btn_SaveStep)
        Me.gb_EditStep.Controls.Add(Me.tc_StepEditing)
        Me.gb_EditStep.Controls.Add(Me.btn_AddStep)
        Me.gb_EditStep.Controls.Add(Me.btn_DeleteStep)
        Me.gb_EditStep.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_EditStep.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.gb_EditStep.ForeColor = My.MySettings.Default.Textfarbe
        Me.gb_EditStep.Name = "gb_EditStep"
        Me.gb_EditStep.TabStop = False
        Me.tt.SetToolTip(Me.gb_EditStep, resources.GetString("gb_EditStep.ToolTip"))
        '
        'btn_SaveStep
        '
        resources.ApplyResources(Me.btn_SaveStep, "btn_SaveStep")
        Me.btn_SaveStep.Name = "btn_SaveStep"
        Me.tt.SetToolTip(Me.btn_SaveStep, resources.GetString("btn_SaveStep.ToolTip"))
        Me.btn_SaveStep.UseVisualStyleBackColor = True
        '
        'tc_StepEditing
        '
        resources.ApplyResources(Me.tc_StepEditing, "tc_StepEditing")
        Me.tc_StepEditing.Controls.Add(Me.tp_click)
        Me.tc_StepEditing.Controls.Add(Me.tp_sleep)
        Me.tc_StepEditing.Controls.Add(Me.tp_waitwindowactive)
        Me.tc_StepEditing.Controls.Add(Me.tp_send)
        Me.tc_StepEditing.Controls.Add(Me.tp_run)
        Me.tc_StepEditing.Controls.Add(Me.tp_note)
        Me.tc_StepEditing.ImageList = Me.ImageList1
        Me.tc_StepEditing.Name = "tc_StepEditing"
        Me.tc_StepEditing.SelectedIndex = 0
        Me.tc_StepEditing.Tag = ""
        Me.tt.SetToolTip(Me.tc_StepEditing, resources.GetString("tc_StepEditing.ToolTip"))
        '
        'tp_click
        '
        resources.ApplyResources(Me.tp_click, "tp_click")
        Me.tp_click.BackColor = My.MySettings.Default.Unterfarbe
        Me.tp_click.Controls.Add(Me.tlp_click)
        Me.tp_click.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Unterfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tp_click.Name = "tp_click"
        Me.tt.SetToolTip(Me.tp_click, resources.GetString("tp_click.ToolTip"))
        '
        'tlp_click
        '
        resources.ApplyResources(Me.tlp_click, "tlp_click")
        Me.tlp_click.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.tlp_click.Controls.Add(Me.TableLayoutPanel1, 1, 1)
        Me.tlp_click.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.tlp_click.Controls.Add(Me.lbl_Coords, 0, 0)
        Me.tlp_click.Controls.Add(Me.lbl_Clicks, 0, 1)
        Me.tlp_click.Controls.Add(Me.lbl_Delay, 0, 2)
        Me.tlp_click.Name = "tlp_click"
        Me.tt.SetToolTip(Me.tlp_click, resources.GetString("tlp_click.ToolTip"))
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.nud_ClickDelay, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lbl_sleepclick, 1, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.tt.SetToolTip(Me.TableLayoutPanel4, resources.GetString("TableLayoutPanel4.ToolTip"))
        '
        'nud_ClickDelay
        '
        resources.ApplyResources(Me.nud_ClickDelay, "nud_ClickDelay")
        Me.nud_ClickDelay.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nud_ClickDelay.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nud_ClickDelay.Name = "nud_ClickDelay"
        Me.tt.SetToolTip(Me.nud_ClickDelay, resources.GetString("nud_ClickDelay.ToolTip"))
        Me.nud_ClickDelay.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'lbl_sleepclick
        '
        resources.ApplyResources(Me.lbl_sleepclick, "lbl_sleepclick")
        Me.lbl_sleepclick.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_sleepclick.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_sleepclick.Name = "lbl_sleepclick"
        Me.tt.SetToolTip(Me.lbl_sleepclick, resources.GetString("lbl_sleepclick.ToolTip"))
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.tt.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.btn_ShowCoordinate, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.nud_Clicks, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btn_SelectCoordinates, 1, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.tt.SetToolTip(Me.TableLayoutPanel3, resources.GetString("TableLayoutPanel3.ToolTip"))
        '
        'btn_ShowCoordinate
        '
        resources.ApplyResources(Me.btn_ShowCoordinate, "btn_ShowCoordinate")
        Me.btn_ShowCoordinate.Name = "btn_ShowCoordinate"
        Me.tt.SetToolTip(Me.btn_ShowCoordinate, resources.GetString("btn_ShowCoordinate.ToolTip"))
        Me.btn_ShowCoordinate.UseVisualStyleBackColor = True
        '
        'nud_Clicks
        '
        resources.ApplyResources(Me.nud_Clicks, "nud_Clicks")
        Me.nud_Clicks.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nud_Clicks.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_Clicks.Name = "nud_Clicks"
        Me.tt.SetToolTip(Me.nud_Clicks, resources.GetString("nud_Clicks.ToolTip"))
        Me.nud_Clicks.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btn_SelectCoordinates
        '
        resources.ApplyResources(Me.btn_SelectCoordinates, "btn_SelectCoordinates")
        Me.btn_SelectCoordinates.Name = "btn_SelectCoordinates"
        Me.tt.SetToolTip(Me.btn_SelectCoordinates, resources.GetString("btn_SelectCoordinates.ToolTip"))
        Me.btn_SelectCoordinates.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_x, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.nud_Coordinate_X, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbl_y, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.nud_Coordinate_Y, 3, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.tt.SetToolTip(Me.TableLayoutPanel2, resources.GetString("TableLayoutPanel2.ToolTip"))
        '
        'lbl_x
        '
        resources.ApplyResources(Me.lbl_x, "lbl_x")
        Me.lbl_x.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_x.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_x.Name = "lbl_x"
        Me.tt.SetToolTip(Me.lbl_x, resources.GetString("lbl_x.ToolTip"))
        '
        'nud_Coordinate_X
        '
        resources.ApplyResources(Me.nud_Coordinate_X, "nud_Coordinate_X")
        Me.nud_Coordinate_X.Maximum = New Decimal(New Integer() {1024, 0, 0, 0})
        Me.nud_Coordinate_X.Name = "nud_Coordinate_X"
        Me.nud_Coordinate_X.Tag = "Microsoft Sans Serif; 9,75pt; style=Bold"
        Me.tt.SetToolTip(Me.nud_Coordinate_X, resources.GetString("nud_Coordinate_X.ToolTip"))
        '
        'lbl_y
        '
        resources.ApplyResources(Me.lbl_y, "lbl_y")
        Me.lbl_y.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_y.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_y.Name = "lbl_y"
        Me.tt.SetToolTip(Me.lbl_y, resources.GetString("lbl_y.ToolTip"))
        '
        'nud_Coordinate_Y
        '
        resources.ApplyResources(Me.nud_Coordinate_Y, "nud_Coordinate_Y")
        Me.nud_Coordinate_Y.Maximum = New Decimal(New Integer() {768, 0, 0, 0})
        Me.nud_Coordinate_Y.Name = "nud_Coordinate_Y"
        Me.tt.SetToolTip(Me.nud_Coordinate_Y, resources.GetString("nud_Coordinate_Y.ToolTip"))
        '
        'lbl_Coords
        '
        resources.ApplyResources(Me.lbl_Coords, "lbl_Coords")
        Me.lbl_Coords.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Coords.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Coords.Name = "lbl_Coords"
        Me.lbl_Coords.Tag = "Microsoft Sans Serif; 12pt; style=Bold, Underline"
        Me.tt.SetToolTip(Me.lbl_Coords, resources.GetString("lbl_Coords.ToolTip"))
        '
        'lbl_Clicks
        '
        resources.ApplyResources(Me.lbl_Clicks, "lbl_Clicks")
        Me.lbl_Clicks.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Clicks.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Clicks.Name = "lbl_Clicks"
        Me.tt.SetToolTip(Me.lbl_Clicks, resources.GetString("lbl_Clicks.ToolTip"))
        '
        'lbl_Delay
        '
        resources.ApplyResources(Me.lbl_Delay, "lbl_Delay")
        Me.lbl_Delay.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Delay.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Delay.Name = "lbl_Delay"
        Me.tt.SetToolTip(Me.lbl_Delay, resources.GetString("lbl_Delay.ToolTip"))
        '
        'tp_sleep
        '
        resources.ApplyResources(Me.tp_sleep, "tp_sleep")
        Me.tp_sleep.BackColor = My.MySettings.Default.Unterfarbe
        Me.tp_sleep.Controls.Add(Me.lbl_sleepms)
        Me.tp_sleep.Controls.Add(Me.nud_Sleeptime)
        Me.tp_sleep.Controls.Add(Me.lbl_Sleeptime)
        Me.tp_sleep.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Unterfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tp_sleep.Name = "tp_sleep"
        Me.tt.SetToolTip(Me.tp_sleep, resources.GetString("tp_sleep.ToolTip"))
        '
        'lbl_sleepms
        '
        resources.ApplyResources(Me.lbl_sleepms, "lbl_sleepms")
        Me.lbl_sleepms.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_sleepms.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_sleepms.Name = "lbl_sleepms"
        Me.tt.SetToolTip(Me.lbl_sleepms, resources.GetString("lbl_sleepms.ToolTip"))
        '
        'nud_Sleeptime
        '
        resources.ApplyResources(Me.nud_Sleeptime, "nud_Sleeptime")
        Me.nud_Sleeptime.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nud_Sleeptime.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nud_Sleeptime.Name = "nud_Sleeptime"
        Me.tt.SetToolTip(Me.nud_Sleeptime, resources.GetString("nud_Sleeptime.ToolTip"))
        Me.nud_Sleeptime.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'lbl_Sleeptime
        '
        resources.ApplyResources(Me.lbl_Sleeptime, "lbl_Sleeptime")
        Me.lbl_Sleeptime.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Sleeptime.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Sleeptime.Name = "lbl_Sleeptime"
        Me.tt.SetToolTip(Me.lbl_Sleeptime, resources.GetString("lbl_Sleeptime.ToolTip"))
        '
        'tp_waitwindowactive
        '
        resources.ApplyResources(Me.tp_waitwindowactive, "tp_waitwindowactive")
        Me.tp_waitwindowactive.BackColor = My.MySettings.Default.Unterfarbe
        Me.tp_waitwindowactive.Controls.Add(Me.tb_WWAWindow)
        Me.tp_waitwindowactive.Controls.Add(Me.btn_SelectWindowToWaitFor)
        Me.tp_waitwindowactive.Controls.Add(Me.lbl_WWA)
        Me.tp_waitwindowactive.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Unterfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tp_waitwindowactive.Name = "tp_waitwindowactive"
        Me.tt.SetToolTip(Me.tp_waitwindowactive, resources.GetString("tp_waitwindowactive.ToolTip"))
        '
        'tb_WWAWindow
        '
        resources.ApplyResources(Me.tb_WWAWindow, "tb_WWAWindow")
        Me.tb_WWAWindow.Name = "tb_WWAWindow"
        Me.tt.SetToolTip(Me.tb_WWAWindow, resources.GetString("tb_WWAWindow.ToolTip"))
        '
        'btn_SelectWindowToWaitFor
        '
        resources.ApplyResources(Me.btn_SelectWindowToWaitFor, "btn_SelectWindowToWaitFor")
        Me.btn_SelectWindowToWaitFor.Name = "btn_SelectWindowToWaitFor"
        Me.tt.SetToolTip(Me.btn_SelectWindowToWaitFor, resources.GetString("btn_SelectWindowToWaitFor.ToolTip"))
        Me.btn_SelectWindowToWaitFor.UseVisualStyleBackColor = True
        '
        'lbl_WWA
        '
        resources.ApplyResources(Me.lbl_WWA, "lbl_WWA")
        Me.lbl_WWA.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_WWA.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_WWA.Name = "lbl_WWA"
        Me.tt.SetToolTip(Me.lbl_WWA, resources.GetString("lbl_WWA.ToolTip"))
        '
        'tp_send
        '
        resources.ApplyResources(Me.tp_send, "tp_send")
        Me.tp_send.BackColor = My.MySettings.Default.Unterfarbe
        Me.tp_send.Controls.Add(Me.tb_KeysToSend)
        Me.tp_send.Controls.Add(Me.lbl_KeysToSend)
        Me.tp_send.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Unterfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tp_send.Name = "tp_send"
        Me.tt.SetToolTip(Me.tp_send, resources.GetString("tp_send.ToolTip"))
        '
        'tb_KeysToSend
        '
        resources.ApplyResources(Me.tb_KeysToSend, "tb_KeysToSend")
        Me.tb_KeysToSend.Name = "tb_KeysToSend"
        Me.tt.SetToolTip(Me.tb_KeysToSend, resources.GetString("tb_KeysToSend.ToolTip"))
        '
        'lbl_KeysToSend
        '
        resources.ApplyResources(Me.lbl_KeysToSend, "lbl_KeysToSend")
        Me.lbl_KeysToSend.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_KeysToSend.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_KeysToSend.Name = "lbl_KeysToSend"
        Me.tt.SetToolTip(Me.lbl_KeysToSend, resources.GetString("lbl_KeysToSend.ToolTip"))
        '
        'tp_run
        '
        resources.ApplyResources(Me.tp_run, "tp_run")
        Me.tp_run.BackColor = My.MySettings.Default.Unterfarbe
        Me.tp_run.Controls.Add(Me.chb_SetForeground)
        Me.tp_run.Controls.Add(Me.tb_AppPath)
        Me.tp_run.Controls.Add(Me.btn_SelectAppPath)
        Me.tp_run.Controls.Add(Me.lbl_ApplicationPath)
        Me.tp_run.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Unterfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tp_run.Name = "tp_run"
        Me.tt.SetToolTip(Me.tp_run, resources.GetString("tp_run.ToolTip"))
        '
        'chb_SetForeground
        '
        resources.ApplyResources(Me.chb_SetForeground, "chb_SetForeground")
        Me.chb_SetForeground.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chb_SetForeground.ForeColor = My.MySettings.Default.Textfarbe
        Me.chb_SetForeground.Name = "chb_SetForeground"
        Me.tt.SetToolTip(Me.chb_SetForeground, resources.GetString("chb_SetForeground.ToolTip"))
        Me.chb_SetForeground.UseVisualStyleBackColor = True
        '
        'tb_AppPath
        '
        resources.ApplyResources(Me.tb_AppPath, "tb_AppPath")
        Me.tb_AppPath.Name = "tb_AppPath"
        Me.tt.SetToolTip(Me.tb_AppPath, resources.GetString("tb_AppPath.ToolTip"))
        '
        'btn_SelectAppPath
        '
        resources.ApplyResources(Me.btn_SelectAppPath, "btn_SelectAppPath")
        Me.btn_SelectAppPath.Name = "btn_SelectAppPath"
        Me.tt.SetToolTip(Me.btn_SelectAppPath, resources.GetString("btn_SelectAppPath.ToolTip"))
        Me.btn_SelectAppPath.UseVisualStyleBackColor = True
        '
        'lbl_ApplicationPath
        '
        resources.ApplyResources(Me.lbl_ApplicationPath, "lbl_ApplicationPath")
        Me.lbl_ApplicationPath.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_ApplicationPath.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_ApplicationPath.Name = "lbl_ApplicationPath"
        Me.tt.SetToolTip(Me.lbl_ApplicationPath, resources.GetString("lbl_ApplicationPath.ToolTip"))
        '
        'tp_note
        '
        resources.ApplyResources(Me.tp_note, "tp_note")
        Me.tp_note.BackColor = My.MySettings.Default.Unterfarbe
        Me.tp_note.Controls.Add(Me.tb_Note)
        Me.tp_note.Controls.Add(Me.lbl_Note)
        Me.tp_note.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Unterfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tp_note.Name = "tp_note"
        Me.tt.SetToolTip(Me.tp_note, resources.GetString("tp_note.ToolTip"))
        '
        'tb_Note
        '
        resources.ApplyResources(Me.tb_Note, "tb_Note")
        Me.tb_Note.Name = "tb_Note"
        Me.tt.SetToolTip(Me.tb_Note, resources.GetString("tb_Note.ToolTip"))
        '
        'lbl_Note
        '
        resources.ApplyResources(Me.lbl_Note, "lbl_Note")
        Me.lbl_Note.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "Textfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_Note.ForeColor = My.MySettings.Default.Textfarbe
        Me.lbl_Note.Name = "lbl_Note"
        Me.tt.SetToolTip(Me.lbl_Note, resources.GetString("lbl_Note.ToolTip"))
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "click.png")
        Me.ImageList1.Images.SetKeyName(1, "note.png")
        Me.ImageList1.Images.SetKeyName(2, "run.png")
        Me.ImageList1.Images.SetKeyName(3, "send.png")
        Me.ImageList1.Images.SetKeyName(4, "wait.png")
        Me.ImageList1.Images.SetKeyName(5, "wwa.png")
        '
        'btn_AddStep
        '
        resources.ApplyResources(Me.btn_AddStep, "btn_AddStep")
        Me.btn_AddStep.Name = "btn_AddStep"
        Me.tt.SetToolTip(Me.btn_AddStep, resources.GetString("btn_AddStep.ToolTip"))
        Me.btn_AddStep.UseVisualStyleBackColor = True
        '
        'btn_DeleteStep
        '
        resources.ApplyResources(Me.btn_DeleteStep, "btn_DeleteStep")
        Me.btn_DeleteStep.Name = "btn_DeleteStep"
        Me.tt.SetToolTip(Me.btn_DeleteStep, resources.GetString("btn_DeleteStep.ToolTip"))
        Me.btn_DeleteStep.UseVisualStyleBackColor = True
        '
        'pb_Ad
        '
        resources.ApplyResources(Me.pb_Ad, "pb_Ad")
        Me.pb_Ad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pb_Ad.Name = "pb_Ad"
        Me.pb_Ad.TabStop = False
        Me.tt.SetToolTip(Me.pb_Ad, resources.GetString("pb_Ad.ToolTip"))
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.ofd, "ofd")
        '
        'frm_Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = My.MySettings.Default.Hauptfarbe
        Me.Controls.Add(Me.pb_Ad)
        Me.Controls.Add(Me.gb_EditStep)
        Me.Controls.Add(Me.gb_Steps)
        Me.Controls.Add(Me.ts_Menu)
        Me.Controls.Add(Me.gb_Scripts)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Hauptfarbe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_Main"
        Me.Tag = "SSC «© 2014 by Max Muster»"
        Me.tt.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.gb_Scripts.ResumeLayout(False)
        Me.gb_Scripts.PerformLayout()
        Me.cms_cbbScripts.ResumeLayout(False)
        CType(Me.nud_LoopXTimes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ts_Menu.ResumeLayout(False)
        Me.ts_Menu.PerformLayout()
        Me.gb_Steps.ResumeLayout(False)
        CType(Me.dgv_Steps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cms_dgvSteps.ResumeLayout(False)
        Me.gb_EditStep.ResumeLayout(False)
        Me.tc_StepEditing.ResumeLayout(False)
        Me.tp_click.ResumeLayout(False)
        Me.tlp_click.ResumeLayout(False)
        Me.tlp_click.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.nud_ClickDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.nud_Clicks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.nud_Coordinate_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Coordinate_Y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_sleep.ResumeLayout(False)
        Me.tp_sleep.PerformLayout()
        CType(Me.nud_Sleeptime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_waitwindowactive.ResumeLayout(False)
        Me.tp_waitwindowactive.PerformLayout()
        Me.tp_send.ResumeLayout(False)
        Me.tp_send.PerformLayout()
        Me.tp_run.ResumeLayout(False)
        Me.tp_run.PerformLayout()
        Me.tp_note.ResumeLayout(False)
        Me.tp_note.PerformLayout()
        CType(Me.pb_Ad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gb_Scripts As System.Windows.Forms.GroupBox
    Friend WithEvents chb_MinimizeAtScriptstart As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chb_ShutdownOnFinish As System.Windows.Forms.CheckBox
    Friend WithEvents chb_MailOnFinish As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_OnFinish As System.Windows.Forms.Label
    Friend WithEvents lbl_Loop As System.Windows.Forms.Label
    Friend WithEvents btn_AddScript As System.Windows.Forms.Button
    Friend WithEvents cbb_Scripts As System.Windows.Forms.ComboBox
    Friend WithEvents cms_cbbScripts As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_ScriptAusführen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_ScriptUmbenennen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_ScriptLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_RunScript As System.Windows.Forms.Button
    Friend WithEvents btn_StopScript As System.Windows.Forms.Button
    Friend WithEvents rbtn_Loop As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_LoopXTimes As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_DontLoop As System.Windows.Forms.RadioButton
    Friend WithEvents nud_LoopXTimes As System.Windows.Forms.NumericUpDown
    Friend WithEvents ts_Menu As System.Windows.Forms.ToolStrip
    Friend WithEvents btn_Settings As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_Remote As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_YouTube2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_Spenden As System.Windows.Forms.ToolStripButton
    Friend WithEvents gb_Steps As System.Windows.Forms.GroupBox
    Friend WithEvents prgrb_Steps As Simple_Script_Creator.sscProgressBar
    Friend WithEvents dgv_Steps As System.Windows.Forms.DataGridView
    Friend WithEvents cDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cParameter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStatus As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cms_dgvSteps As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi_Step_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Step_Bearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_Step_Löschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_RecordNewScript As System.Windows.Forms.Button
    Friend WithEvents btn_MoveStepDown As System.Windows.Forms.Button
    Friend WithEvents btn_MoveStepUp As System.Windows.Forms.Button
    Friend WithEvents btn_SaveScript As System.Windows.Forms.Button
    Friend WithEvents gb_EditStep As System.Windows.Forms.GroupBox
    Friend WithEvents btn_SaveStep As System.Windows.Forms.Button
    Friend WithEvents tc_StepEditing As System.Windows.Forms.TabControl
    Friend WithEvents tp_click As System.Windows.Forms.TabPage
    Friend WithEvents tlp_click As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nud_ClickDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_sleepclick As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn_ShowCoordinate As System.Windows.Forms.Button
    Friend WithEvents nud_Clicks As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_SelectCoordinates As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_x As System.Windows.Forms.Label
    Friend WithEvents nud_Coordinate_X As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_y As System.Windows.Forms.Label
    Friend WithEvents nud_Coordinate_Y As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Coords As System.Windows.Forms.Label
    Friend WithEvents lbl_Clicks As System.Windows.Forms.Label
    Friend WithEvents lbl_Delay As System.Windows.Forms.Label
    Friend WithEvents tp_sleep As System.Windows.Forms.TabPage
    Friend WithEvents lbl_sleepms As System.Windows.Forms.Label
    Friend WithEvents nud_Sleeptime As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Sleeptime As System.Windows.Forms.Label
    Friend WithEvents tp_waitwindowactive As System.Windows.Forms.TabPage
    Friend WithEvents tb_WWAWindow As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectWindowToWaitFor As System.Windows.Forms.Button
    Friend WithEvents lbl_WWA As System.Windows.Forms.Label
    Friend WithEvents tp_send As System.Windows.Forms.TabPage
    Friend WithEvents tb_KeysToSend As System.Windows.Forms.TextBox
    Friend WithEvents lbl_KeysToSend As System.Windows.Forms.Label
    Friend WithEvents tp_run As System.Windows.Forms.TabPage
    Friend WithEvents chb_SetForeground As System.Windows.Forms.CheckBox
    Friend WithEvents tb_AppPath As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectAppPath As System.Windows.Forms.Button
    Friend WithEvents lbl_ApplicationPath As System.Windows.Forms.Label
    Friend WithEvents tp_note As System.Windows.Forms.TabPage
    Friend WithEvents tb_Note As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Note As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btn_AddStep As System.Windows.Forms.Button
    Friend WithEvents btn_DeleteStep As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents pb_Ad As System.Windows.Forms.PictureBox
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
End Class
