Partial Class frmInput
    Inherits System.Windows.Forms.Form

End Class
