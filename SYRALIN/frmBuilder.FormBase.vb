Partial Public Class frmBuilder
    Inherits Form

End Class
