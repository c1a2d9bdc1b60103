<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKariPass7
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbNokori = New System.Windows.Forms.Label()
        Me.lbMemberHP = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.cmdRegist = New System.Windows.Forms.Button()
        Me.cmdTrial = New System.Windows.Forms.Button()
        Me.cmdEnd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbNokori
        '
        Me.lbNokori.Location = New System.Drawing.Point(20, 16)
        Me.lbNokori.Name = "lbNokori"
        Me.lbNokori.Size = New System.Drawing.Size(440, 24)
        '
        'lbMemberHP
        '
        Me.lbMemberHP.Location = New System.Drawing.Point(20, 44)
        Me.lbMemberHP.Name = "lbMemberHP"
        Me.lbMemberHP.Size = New System.Drawing.Size(440, 40)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 22)
        Me.Label1.Text = "パスワード"
        '
        'txtPassword
        '
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPassword.Location = New System.Drawing.Point(110, 92)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(230, 22)
        Me.txtPassword.TabIndex = 0
        '
        'cmdRegist
        '
        Me.cmdRegist.Location = New System.Drawing.Point(350, 90)
        Me.cmdRegist.Name = "cmdRegist"
        Me.cmdRegist.Size = New System.Drawing.Size(110, 28)
        Me.cmdRegist.TabIndex = 1
        Me.cmdRegist.Text = "登録(&R)"
        '
        'cmdTrial
        '
        Me.cmdTrial.Location = New System.Drawing.Point(230, 135)
        Me.cmdTrial.Name = "cmdTrial"
        Me.cmdTrial.Size = New System.Drawing.Size(110, 32)
        Me.cmdTrial.TabIndex = 2
        Me.cmdTrial.Text = "試用(&T)"
        '
        'cmdEnd
        '
        Me.cmdEnd.Location = New System.Drawing.Point(350, 135)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(110, 32)
        Me.cmdEnd.TabIndex = 3
        Me.cmdEnd.Text = "終了(&X)"
        '
        'frmKariPass7
        '
        Me.AcceptButton = Me.cmdRegist
        Me.ClientSize = New System.Drawing.Size(480, 185)
        Me.Controls.Add(Me.lbNokori)
        Me.Controls.Add(Me.lbMemberHP)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.cmdRegist)
        Me.Controls.Add(Me.cmdTrial)
        Me.Controls.Add(Me.cmdEnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKariPass7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "試用・登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbNokori As System.Windows.Forms.Label
    Friend WithEvents lbMemberHP As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmdRegist As System.Windows.Forms.Button
    Friend WithEvents cmdTrial As System.Windows.Forms.Button
    Friend WithEvents cmdEnd As System.Windows.Forms.Button
End Class
