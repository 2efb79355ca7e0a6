Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuChangeBaseHigh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCboChangeHeight As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuAddTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCboChangeStorageTop As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuCboChangeBack As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuPopupStanchionType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopupStanchionAccessorySlots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCboKits As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnucboAccessoryFun As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuPopupStanchionHeight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCboStanchionHeight As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuPopupStanchionWidth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCboStanchionwidth As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuPopupStanchionFunctionOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCboStanchionFunctionOption As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuPopupOverheadType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCboOverheadType As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuShowTip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btToolTip As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblAccessoryShelf1 As System.Windows.Forms.Label
    Friend WithEvents lblAccessoryShelf2 As System.Windows.Forms.Label
    Friend WithEvents mnuRemoveAllTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopupStanchionFacingFront As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOverheadFacingFront As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseTypeChange As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBaseCboChangeBaseType As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuBaseUnitOrientation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopupOverheadRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPopupBaseRemoveOverhead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopupBaseRemoveStanchion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopupBaseRemoveHutchshelf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowTopView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFrontSide As System.Windows.Forms.Label
    Friend WithEvents lblBackSide As System.Windows.Forms.Label
    Friend WithEvents tblShowTopView As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picUP As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picDown As System.Windows.Forms.Panel
    Friend WithEvents tblRefresh As System.Windows.Forms.ToolStripButton
    Protected WithEvents mnuPopupFillerPanel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuFillerPanelGap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCatalogView_Base As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCatalogView_Top As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCatalogView_Back As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCatalogView_stanchionkit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHutchShelf As System.Windows.Forms.ToolStripMenuItem

End Class
