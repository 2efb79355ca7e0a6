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
                    resourceMan = New Global.System.Resources.ResourceManager("DRATAREN.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Incomplete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Incomplete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property M_L1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("M_L1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property M_NO_ACCY_LF1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("M_NO_ACCY_LF1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property M_NO_ACCY_RT2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("M_NO_ACCY_RT2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property M_R1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("M_R1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property N_L2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("N_L2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property N_R1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("N_R1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_ACCY_L1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_ACCY_L1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_Accy_L2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_Accy_L2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_DBL_ACCY_PR1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_DBL_ACCY_PR1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_DBL_ACCY_PR2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_DBL_ACCY_PR2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_DBL_ACCY_PR3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_DBL_ACCY_PR3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_DBL_ACCY_R1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_DBL_ACCY_R1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_DBL_Accy_R2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_DBL_Accy_R2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_DBL_Accy_R3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_DBL_Accy_R3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_NO_ACCY1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_NO_ACCY1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_NO_ACCY2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_NO_ACCY2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_NO_ACCY3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_NO_ACCY3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P_accy_L3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("P_accy_L3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_ACCY_DuableRight_B() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_ACCY_DuableRight_B", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_ACCY_DualLeft_B() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_ACCY_DualLeft_B", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_ACCY_DualLeft_L() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_ACCY_DualLeft_L", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_ACCY_DualLeft_N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_ACCY_DualLeft_N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_ACCY_DualRight_L() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_ACCY_DualRight_L", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_ACCY_DualRight_R() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_ACCY_DualRight_R", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_ACCY_Inline_B() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_ACCY_Inline_B", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_Accy_Dualright_N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_Accy_Dualright_N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_accy_DualLeft_R() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_accy_DualLeft_R", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_accy_Inline_L() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_accy_Inline_L", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_accy_Inline_N() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_accy_Inline_N", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q_accy_Inline_r() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Q_accy_Inline_r", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Splash() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Splash", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Storage() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Storage", resourceCulture), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
