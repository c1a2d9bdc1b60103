Namespace WakoTextBox7

    ''' <summary>
    ''' 入力中は OnBackColor、フォーカスが離れると OutBackColor を背景色にするテキストボックス
    ''' </summary>
    Public Class WakoTextBox7
        Inherits System.Windows.Forms.TextBox

        ''' <summary>
        ''' Unless they are assigned, both stay White, so entering and leaving the field turn its
        ''' background white even if another BackColor was set.
        ''' </summary>
        Public Property OnBackColor As System.Drawing.Color = System.Drawing.Color.White
        Public Property OutBackColor As System.Drawing.Color = System.Drawing.Color.White

        Protected Overrides Sub OnEnter(e As EventArgs)
            Me.BackColor = OnBackColor
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>
        ''' The colour is applied before the base call raises Leave, so Leave handlers see the new
        ''' colour.
        ''' </summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            Me.BackColor = OutBackColor
            MyBase.OnLeave(e)
        End Sub

    End Class

End Namespace
