Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form

End Class
