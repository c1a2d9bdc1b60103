<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmORCAByomeiAPI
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
        Me.dgvData = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtByoumeiDay3 = New WakoTextBox7.WakoTextBox7()
        Me.txtByomei3 = New WakoTextBox7.WakoTextBox7()
        Me.txtByoumeiDay2 = New WakoTextBox7.WakoTextBox7()
        Me.txtByomei2 = New WakoTextBox7.WakoTextBox7()
        Me.txtByoumeiDay1 = New WakoTextBox7.WakoTextBox7()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtByomei1 = New WakoTextBox7.WakoTextBox7()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdByomei1 = New System.Windows.Forms.Button()
        Me.cmdByomei2 = New System.Windows.Forms.Button()
        Me.cmdByomei3 = New System.Windows.Forms.Button()
        Me.cmdTenki = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgvData)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(795, 364)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "患者傷病名"
        '
        'dgvData
        '
        Me.dgvData.AllowUserToAddRows = False
        Me.dgvData.AllowUserToDeleteRows = False
        Me.dgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvData.Location = New System.Drawing.Point(7, 22)
        Me.dgvData.Name = "dgvData"
        Me.dgvData.ReadOnly = True
        Me.dgvData.RowTemplate.Height = 21
        Me.dgvData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvData.Size = New System.Drawing.Size(772, 335)
        Me.dgvData.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtByoumeiDay3)
        Me.GroupBox2.Controls.Add(Me.txtByomei3)
        Me.GroupBox2.Controls.Add(Me.txtByoumeiDay2)
        Me.GroupBox2.Controls.Add(Me.txtByomei2)
        Me.GroupBox2.Controls.Add(Me.txtByoumeiDay1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtByomei1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 384)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(796, 137)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "選択病名"
        '
        'txtByoumeiDay3
        '
        Me.txtByoumeiDay3.BackColor = System.Drawing.Color.White
        Me.txtByoumeiDay3.Location = New System.Drawing.Point(643, 98)
        Me.txtByoumeiDay3.Name = "txtByoumeiDay3"
        Me.txtByoumeiDay3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByoumeiDay3.OutBackColor = System.Drawing.Color.White
        Me.txtByoumeiDay3.Size = New System.Drawing.Size(146, 22)
        Me.txtByoumeiDay3.TabIndex = 7
        '
        'txtByomei3
        '
        Me.txtByomei3.BackColor = System.Drawing.Color.White
        Me.txtByomei3.Location = New System.Drawing.Point(18, 98)
        Me.txtByomei3.Name = "txtByomei3"
        Me.txtByomei3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomei3.OutBackColor = System.Drawing.Color.White
        Me.txtByomei3.Size = New System.Drawing.Size(600, 22)
        Me.txtByomei3.TabIndex = 6
        '
        'txtByoumeiDay2
        '
        Me.txtByoumeiDay2.BackColor = System.Drawing.Color.White
        Me.txtByoumeiDay2.Location = New System.Drawing.Point(643, 70)
        Me.txtByoumeiDay2.Name = "txtByoumeiDay2"
        Me.txtByoumeiDay2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByoumeiDay2.OutBackColor = System.Drawing.Color.White
        Me.txtByoumeiDay2.Size = New System.Drawing.Size(146, 22)
        Me.txtByoumeiDay2.TabIndex = 5
        '
        'txtByomei2
        '
        Me.txtByomei2.BackColor = System.Drawing.Color.White
        Me.txtByomei2.Location = New System.Drawing.Point(18, 70)
        Me.txtByomei2.Name = "txtByomei2"
        Me.txtByomei2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomei2.OutBackColor = System.Drawing.Color.White
        Me.txtByomei2.Size = New System.Drawing.Size(600, 22)
        Me.txtByomei2.TabIndex = 4
        '
        'txtByoumeiDay1
        '
        Me.txtByoumeiDay1.BackColor = System.Drawing.Color.White
        Me.txtByoumeiDay1.Location = New System.Drawing.Point(643, 42)
        Me.txtByoumeiDay1.Name = "txtByoumeiDay1"
        Me.txtByoumeiDay1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByoumeiDay1.OutBackColor = System.Drawing.Color.White
        Me.txtByoumeiDay1.Size = New System.Drawing.Size(146, 22)
        Me.txtByoumeiDay1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(640, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "開始日"
        '
        'txtByomei1
        '
        Me.txtByomei1.BackColor = System.Drawing.Color.White
        Me.txtByomei1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtByomei1.Location = New System.Drawing.Point(18, 42)
        Me.txtByomei1.Name = "txtByomei1"
        Me.txtByomei1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomei1.OutBackColor = System.Drawing.Color.White
        Me.txtByomei1.Size = New System.Drawing.Size(600, 22)
        Me.txtByomei1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "病名"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(817, 21)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(112, 45)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdByomei1
        '
        Me.cmdByomei1.Location = New System.Drawing.Point(817, 119)
        Me.cmdByomei1.Name = "cmdByomei1"
        Me.cmdByomei1.Size = New System.Drawing.Size(112, 45)
        Me.cmdByomei1.TabIndex = 3
        Me.cmdByomei1.Text = "病名1へ"
        Me.cmdByomei1.UseVisualStyleBackColor = True
        '
        'cmdByomei2
        '
        Me.cmdByomei2.Location = New System.Drawing.Point(817, 170)
        Me.cmdByomei2.Name = "cmdByomei2"
        Me.cmdByomei2.Size = New System.Drawing.Size(112, 45)
        Me.cmdByomei2.TabIndex = 4
        Me.cmdByomei2.Text = "病名2へ"
        Me.cmdByomei2.UseVisualStyleBackColor = True
        '
        'cmdByomei3
        '
        Me.cmdByomei3.Location = New System.Drawing.Point(817, 221)
        Me.cmdByomei3.Name = "cmdByomei3"
        Me.cmdByomei3.Size = New System.Drawing.Size(112, 45)
        Me.cmdByomei3.TabIndex = 5
        Me.cmdByomei3.Text = "病名3へ"
        Me.cmdByomei3.UseVisualStyleBackColor = True
        '
        'cmdTenki
        '
        Me.cmdTenki.Location = New System.Drawing.Point(814, 426)
        Me.cmdTenki.Name = "cmdTenki"
        Me.cmdTenki.Size = New System.Drawing.Size(112, 45)
        Me.cmdTenki.TabIndex = 6
        Me.cmdTenki.Text = "転記決定"
        Me.cmdTenki.UseVisualStyleBackColor = True
        '
        'frmORCAByomeiAPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 532)
        Me.Controls.Add(Me.cmdTenki)
        Me.Controls.Add(Me.cmdByomei3)
        Me.Controls.Add(Me.cmdByomei2)
        Me.Controls.Add(Me.cmdByomei1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmORCAByomeiAPI"
        Me.Text = "ORCA病名参照"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvData As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtByoumeiDay3 As WakoTextBox7.WakoTextBox7
    Friend WithEvents txtByomei3 As WakoTextBox7.WakoTextBox7
    Friend WithEvents txtByoumeiDay2 As WakoTextBox7.WakoTextBox7
    Friend WithEvents txtByomei2 As WakoTextBox7.WakoTextBox7
    Friend WithEvents txtByoumeiDay1 As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtByomei1 As WakoTextBox7.WakoTextBox7
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdByomei1 As System.Windows.Forms.Button
    Friend WithEvents cmdByomei2 As System.Windows.Forms.Button
    Friend WithEvents cmdByomei3 As System.Windows.Forms.Button
    Friend WithEvents cmdTenki As System.Windows.Forms.Button
End Class
