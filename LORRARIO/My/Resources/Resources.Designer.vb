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
                    resourceMan = New Global.System.Resources.ResourceManager("LORRARIO.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Acustical() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Acustical", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AttachedToppers_16F() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AttachedToppers_16F", resourceCulture), System.Drawing.Bitmap)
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

        Friend ReadOnly Property Canopy_Inside() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Canopy_Inside", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Canopy_Outside() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Canopy_Outside", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Complete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Complete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DoorIn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DoorIn", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DoorInk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DoorInk", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DoorOut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DoorOut", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DoorOutk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DoorOutk", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FabHrd_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FabHrd_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Fabric() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fabric", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GlazedFrame() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GlazedFrame", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame32a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame32a", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame42() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame42", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame42a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame42a", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame48", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame48a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame48a", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame53() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame53", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame53a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame53a", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame64() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame64", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame64a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame64a", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame80() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame80", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HW_Frame80a() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HW_Frame80a", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Incomplete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Incomplete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Off_Modular_Acust() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Off_Modular_Acust", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Off_Modular_Fb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Off_Modular_Fb", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OpenBaseLag() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OpenBaseLag", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PBHW() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("PBHW", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Pad_Port_Acu_10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pad_Port_Acu_10", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pad_Port_Acu_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pad_Port_Acu_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Topper_Trans() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Topper_Trans", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property monolithicFrame() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("monolithicFrame", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property splash() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("splash", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property surface() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("surface", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
