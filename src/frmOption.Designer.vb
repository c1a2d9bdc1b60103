<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdORCA = New System.Windows.Forms.Button()
        Me.txtFax = New WakoTextBox7.WakoTextBox7()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTel = New WakoTextBox7.WakoTextBox7()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDoctor2 = New WakoTextBox7.WakoTextBox7()
        Me.txtDoctor1 = New WakoTextBox7.WakoTextBox7()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New WakoTextBox7.WakoTextBox7()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAddress = New WakoTextBox7.WakoTextBox7()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtCheckChar = New WakoTextBox7.WakoTextBox7()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbPrinter = New WakoComboBox7.WakoComboBox7()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdORCA)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtTel)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDoctor2)
        Me.GroupBox1.Controls.Add(Me.txtDoctor1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtAddress)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(546, 231)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "医療機関情報"
        '
        'cmdORCA
        '
        Me.cmdORCA.Location = New System.Drawing.Point(376, 157)
        Me.cmdORCA.Name = "cmdORCA"
        Me.cmdORCA.Size = New System.Drawing.Size(107, 46)
        Me.cmdORCA.TabIndex = 11
        Me.cmdORCA.Text = "ORCA参照"
        Me.cmdORCA.UseVisualStyleBackColor = True
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFax.Location = New System.Drawing.Point(64, 181)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtFax.OutBackColor = System.Drawing.Color.White
        Me.txtFax.Size = New System.Drawing.Size(196, 22)
        Me.txtFax.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "FAX"
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTel.Location = New System.Drawing.Point(64, 141)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtTel.OutBackColor = System.Drawing.Color.White
        Me.txtTel.Size = New System.Drawing.Size(196, 22)
        Me.txtTel.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "電話"
        '
        'txtDoctor2
        '
        Me.txtDoctor2.BackColor = System.Drawing.Color.White
        Me.txtDoctor2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDoctor2.Location = New System.Drawing.Point(287, 102)
        Me.txtDoctor2.Name = "txtDoctor2"
        Me.txtDoctor2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtDoctor2.OutBackColor = System.Drawing.Color.White
        Me.txtDoctor2.Size = New System.Drawing.Size(196, 22)
        Me.txtDoctor2.TabIndex = 6
        '
        'txtDoctor1
        '
        Me.txtDoctor1.BackColor = System.Drawing.Color.White
        Me.txtDoctor1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtDoctor1.Location = New System.Drawing.Point(64, 102)
        Me.txtDoctor1.Name = "txtDoctor1"
        Me.txtDoctor1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtDoctor1.OutBackColor = System.Drawing.Color.White
        Me.txtDoctor1.Size = New System.Drawing.Size(196, 22)
        Me.txtDoctor1.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "医師名"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtName.Location = New System.Drawing.Point(64, 65)
        Me.txtName.Name = "txtName"
        Me.txtName.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtName.OutBackColor = System.Drawing.Color.White
        Me.txtName.Size = New System.Drawing.Size(468, 22)
        Me.txtName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "名称"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtAddress.Location = New System.Drawing.Point(64, 26)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress.OutBackColor = System.Drawing.Color.White
        Me.txtAddress.Size = New System.Drawing.Size(468, 22)
        Me.txtAddress.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "所在地"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(569, 22)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(107, 46)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "保存(&S)"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(569, 101)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(107, 46)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtCheckChar)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cmbPrinter)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(546, 111)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "仕様設定"
        '
        'txtCheckChar
        '
        Me.txtCheckChar.BackColor = System.Drawing.Color.White
        Me.txtCheckChar.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtCheckChar.Location = New System.Drawing.Point(105, 73)
        Me.txtCheckChar.Name = "txtCheckChar"
        Me.txtCheckChar.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtCheckChar.OutBackColor = System.Drawing.Color.White
        Me.txtCheckChar.Size = New System.Drawing.Size(47, 22)
        Me.txtCheckChar.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 15)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "チェック文字"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "標準プリンタ設定"
        '
        'cmbPrinter
        '
        Me.cmbPrinter.BackColor = System.Drawing.Color.White
        Me.cmbPrinter.FormattingEnabled = True
        Me.cmbPrinter.Location = New System.Drawing.Point(25, 38)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbPrinter.OutBackColor = System.Drawing.Color.White
        Me.cmbPrinter.Size = New System.Drawing.Size(507, 23)
        Me.cmbPrinter.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(183, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(289, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "※全角の「レ」や「×」や「＊」などを指定します。"
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 387)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.Text = "オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtDoctor1 As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label3 As Label
    Friend WithEvents txtName As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label2 As Label
    Friend WithEvents txtAddress As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdORCA As Button
    Friend WithEvents txtFax As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label5 As Label
    Friend WithEvents txtTel As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label4 As Label
    Friend WithEvents txtDoctor2 As WakoTextBox7.WakoTextBox7
    Friend WithEvents cmdSave As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmbPrinter As WakoComboBox7.WakoComboBox7
    Friend WithEvents txtCheckChar As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
End Class
