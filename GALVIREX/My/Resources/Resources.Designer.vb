Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GALVIREX.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Button_Default() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button_Default", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Button_Green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button_Green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Button_Red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button_Red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Complete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Complete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fabric() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fabric", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Frame() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Frame", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Frame_Bottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Frame_Bottom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GALVIREX() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("GALVIREX", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property GlassFrame() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlassFrame", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlassFrame_Bottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlassFrame_Bottom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Incomplete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Incomplete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Laminate() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Laminate", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpenFrame_Bottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpenFrame_Bottom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Page_Corner1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Page_Corner1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Page_Corner2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Page_Corner2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pw_holes() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pw_holes", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Raceway() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Raceway", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingClearBottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingClearBottom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingDoor66() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingDoor66", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingDoor66a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingDoor66a", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingFrostBottom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingFrostBottom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingInClear66() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingInClear66", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingInFrost66() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingInFrost66", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingOutClear66() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingOutClear66", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SlidingOutFrost66() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SlidingOutFrost66", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Splash() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Splash", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Surface() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Surface", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tech_Fab() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tech_Fab", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tech_Fab_L() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tech_Fab_L", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tech_Fab_R() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tech_Fab_R", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wood() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wood", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
