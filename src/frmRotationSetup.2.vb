Partial Public Class frmRotationSetup
    Inherits System.Windows.Forms.Form

End Class
