Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WinXP_Manager.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property BG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property [OF]() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OF", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OK", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NoOK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NoOK", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reg", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MyXP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MyXP", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Line() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Line", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpdatesCHN1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UpdatesCHN1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpdatesCHN2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UpdatesCHN2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minEnter() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("minEnter", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minNormal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("minNormal", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("minDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closeEnter() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("closeEnter", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closeNormal() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("closeNormal", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closeDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("closeDown", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
