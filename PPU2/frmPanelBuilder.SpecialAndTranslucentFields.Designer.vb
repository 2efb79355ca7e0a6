Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The palette labels are Public while the tab controls are Friend, so code outside this
    ''' assembly can reach these labels by name. Renaming one or narrowing its access breaks such
    ''' callers.
    ''' </summary>
    Public WithEvents Ex_Special_10 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_9 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_8 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_7 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_6 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The suffixes skip numbers (73 to 78, then 46 and 47), so a loop over a consecutive number
    ''' range would not find these labels.
    ''' </summary>
    Public WithEvents _lblComm_73 As System.Windows.Forms.Label
    Public WithEvents _lblComm_74 As System.Windows.Forms.Label
    Public WithEvents _lblComm_75 As System.Windows.Forms.Label
    Public WithEvents _lblComm_76 As System.Windows.Forms.Label
    Public WithEvents _lblComm_77 As System.Windows.Forms.Label
    Public WithEvents _lblComm_78 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_4 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_3 As System.Windows.Forms.Label
    Public WithEvents _lblComm_46 As System.Windows.Forms.Label
    Public WithEvents _lblComm_47 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_2 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_1 As System.Windows.Forms.Label
    Public WithEvents Ex_Special_0 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_10 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_9 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_8 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_7 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_6 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_5 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
End Class
