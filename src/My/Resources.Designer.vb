Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images of My/Resources.resx, read through its ResourceManager.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SMS_Design.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property sender() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sender", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sms() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sms", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveimg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveimg", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property deleteimg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("deleteimg", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property send() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("send", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_view_list() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_view_list", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property group() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("group", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sair() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sair", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database_gear() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_gear", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1317718669_ktip() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1317718669_ktip", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property charge() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("charge", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("user", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property changepass() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("changepass", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property history() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("history", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1327435418_email() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1327435418_email", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_new() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_new", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property connection() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("connection", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property facebook() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("facebook", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quadrado_valrevo_390() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("quadrado_valrevo_390", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1329921870_help() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1329921870_help", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1329922525_gtk_close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1329922525_gtk_close", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
