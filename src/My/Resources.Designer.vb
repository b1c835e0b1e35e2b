Namespace My.Resources

    'Typisierte Ressourcen zu Resources.resx; jede Eigenschaft liest ihren Eintrag in der Sprache der Oberfläche.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Simple_Script_Creator.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property settings() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("settings"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remote_off() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remote_off"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remote_on() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remote_on"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_donate_de() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_donate_de"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop_record() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_record"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property status_waiting() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("status_waiting"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property status_running() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("status_running"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property status_done() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("status_done"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property status_failed() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("status_failed"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TitMailMailError() As String
            Get
                Return ResourceManager.GetString("TitMailMailError")
            End Get
        End Property

        Friend ReadOnly Property ErrMailNoValidUser() As String
            Get
                Return ResourceManager.GetString("ErrMailNoValidUser")
            End Get
        End Property

        Friend ReadOnly Property ErrMailNoPasswordEntered() As String
            Get
                Return ResourceManager.GetString("ErrMailNoPasswordEntered")
            End Get
        End Property

        Friend ReadOnly Property ErrMailNoSubjectEntered() As String
            Get
                Return ResourceManager.GetString("ErrMailNoSubjectEntered")
            End Get
        End Property

        Friend ReadOnly Property ErrMailNoSMTPEntered() As String
            Get
                Return ResourceManager.GetString("ErrMailNoSMTPEntered")
            End Get
        End Property

        Friend ReadOnly Property ErrMailNoPortEntered() As String
            Get
                Return ResourceManager.GetString("ErrMailNoPortEntered")
            End Get
        End Property

        Friend ReadOnly Property MsgNewScriptName() As String
            Get
                Return ResourceManager.GetString("MsgNewScriptName")
            End Get
        End Property

        Friend ReadOnly Property MsgRenameScript() As String
            Get
                Return ResourceManager.GetString("MsgRenameScript")
            End Get
        End Property

        Friend ReadOnly Property ErrScriptNameEmpty() As String
            Get
                Return ResourceManager.GetString("ErrScriptNameEmpty")
            End Get
        End Property

        Friend ReadOnly Property ErrScriptExists() As String
            Get
                Return ResourceManager.GetString("ErrScriptExists")
            End Get
        End Property

        Friend ReadOnly Property MsgDeleteScript() As String
            Get
                Return ResourceManager.GetString("MsgDeleteScript")
            End Get
        End Property

        Friend ReadOnly Property ErrStepFieldEmpty() As String
            Get
                Return ResourceManager.GetString("ErrStepFieldEmpty")
            End Get
        End Property

        Friend ReadOnly Property MsgUnauthRemote() As String
            Get
                Return ResourceManager.GetString("MsgUnauthRemote")
            End Get
        End Property

        Friend ReadOnly Property UrlTutorial() As String
            Get
                Return ResourceManager.GetString("UrlTutorial")
            End Get
        End Property

        Friend ReadOnly Property UrlDonate() As String
            Get
                Return ResourceManager.GetString("UrlDonate")
            End Get
        End Property

        Friend ReadOnly Property UrlAd() As String
            Get
                Return ResourceManager.GetString("UrlAd")
            End Get
        End Property
    End Module
End Namespace
