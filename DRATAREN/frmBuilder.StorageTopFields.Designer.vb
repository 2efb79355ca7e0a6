Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents picSingleSidedOpen As System.Windows.Forms.PictureBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents grpDualSidedSlidingDoor As System.Windows.Forms.GroupBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents picDualSideSlidingDoor_SlidingLeftRight As System.Windows.Forms.PictureBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents picDualSideSlidingDoor_SlidingLeft As System.Windows.Forms.PictureBox
    Friend WithEvents grpDualSidedOpen As System.Windows.Forms.GroupBox
    Friend WithEvents picDualSideOpen_Left As System.Windows.Forms.PictureBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents picDualSideOpen_Right As System.Windows.Forms.PictureBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents cboStanchionHeight As System.Windows.Forms.ComboBox
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Hutch_Shelf_W As System.Windows.Forms.PictureBox
    Friend WithEvents grpWood As System.Windows.Forms.GroupBox
    Friend WithEvents grpLaminate As System.Windows.Forms.GroupBox
    Friend WithEvents StorageTop_WKG As System.Windows.Forms.PictureBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents StorageTop_WKS As System.Windows.Forms.PictureBox
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents StorageTop_WJG As System.Windows.Forms.PictureBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents StorageTop_LKG As System.Windows.Forms.PictureBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents StorageTop_LKS As System.Windows.Forms.PictureBox
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents StorageTop_LJG As System.Windows.Forms.PictureBox
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents StorageTop_LJS As System.Windows.Forms.PictureBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents lblStanchionKitPN1 As System.Windows.Forms.Label
    Friend WithEvents lblHutchShelfPN1 As System.Windows.Forms.Label
    Friend WithEvents StatusStanchion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblHutchShelfPN3 As System.Windows.Forms.Label
    Friend WithEvents lblStanchionKitPN3 As System.Windows.Forms.Label
    Friend WithEvents lblHutchShelfPN2 As System.Windows.Forms.Label
    Friend WithEvents lblStanchionKitPN2 As System.Windows.Forms.Label
    Friend WithEvents picKitG_FunctionOption1 As System.Windows.Forms.PictureBox

End Class
