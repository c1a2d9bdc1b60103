' Handles text changes in txtMahiBui with an empty handler, so editing that box triggers no
' action.
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    Private Sub txtMahiBui_TextChanged(sender As Object, e As EventArgs) Handles txtMahiBui.TextChanged

    End Sub
End Class
