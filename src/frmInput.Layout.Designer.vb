Partial Class frmInput
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbKana = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lbBirth = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lbSex = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbName = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbCode = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmbDoctor = New WakoComboBox7.WakoComboBox7()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtJikyuNumber = New WakoTextBox7.WakoTextBox7()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtInputDay = New System.Windows.Forms.DateTimePicker()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtToyaku = New WakoTextBox7.WakoTextBox7()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtAntei = New WakoTextBox7.WakoTextBox7()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtNDay2Byomei = New WakoTextBox7.WakoTextBox7()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtNDay2End = New WakoTextBox7.WakoTextBox7()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtNDay2Start = New WakoTextBox7.WakoTextBox7()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtNDay1Byomei = New WakoTextBox7.WakoTextBox7()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNDay1End = New WakoTextBox7.WakoTextBox7()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtNDay1Start = New WakoTextBox7.WakoTextBox7()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtByomeiDay3 = New WakoTextBox7.WakoTextBox7()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtByomei3 = New WakoTextBox7.WakoTextBox7()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtByomeiDay2 = New WakoTextBox7.WakoTextBox7()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtByomei2 = New WakoTextBox7.WakoTextBox7()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdORCAByomei = New System.Windows.Forms.Button()
        Me.txtByomeiDay1 = New WakoTextBox7.WakoTextBox7()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtByomei1 = New WakoTextBox7.WakoTextBox7()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtTakaOther = New WakoTextBox7.WakoTextBox7()
        Me.chkTakaOther = New System.Windows.Forms.CheckBox()
        Me.chkShika = New System.Windows.Forms.CheckBox()
        Me.chkRiha = New System.Windows.Forms.CheckBox()
        Me.chkJibika = New System.Windows.Forms.CheckBox()
        Me.chkGanka = New System.Windows.Forms.CheckBox()
        Me.chkFujin = New System.Windows.Forms.CheckBox()
        Me.chkHinyo = New System.Windows.Forms.CheckBox()
        Me.chkHifuka = New System.Windows.Forms.CheckBox()
        Me.chkNoushinkei = New System.Windows.Forms.CheckBox()
        Me.chkSeikei = New System.Windows.Forms.CheckBox()
        Me.chkGeka = New System.Windows.Forms.CheckBox()
        Me.chkSeishin = New System.Windows.Forms.CheckBox()
        Me.chkNaika = New System.Windows.Forms.CheckBox()
        Me.chkTakaNashi = New System.Windows.Forms.CheckBox()
        Me.chkSyokai = New System.Windows.Forms.CheckBox()
        Me.txtShinsatuDay = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkDoui = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.optHifu3 = New System.Windows.Forms.RadioButton()
        Me.optHifu2 = New System.Windows.Forms.RadioButton()
        Me.optHifu1 = New System.Windows.Forms.RadioButton()
        Me.txtHifuBui = New WakoTextBox7.WakoTextBox7()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.chkHifu = New System.Windows.Forms.CheckBox()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.optJyokuso3 = New System.Windows.Forms.RadioButton()
        Me.optJyokuso2 = New System.Windows.Forms.RadioButton()
        Me.optJyokuso1 = New System.Windows.Forms.RadioButton()
        Me.txtJyokusoBui = New WakoTextBox7.WakoTextBox7()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkJyokuso = New System.Windows.Forms.CheckBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.optShittyoLD3 = New System.Windows.Forms.RadioButton()
        Me.optShittyoLD2 = New System.Windows.Forms.RadioButton()
        Me.optShittyoLD1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.optShittyoRD3 = New System.Windows.Forms.RadioButton()
        Me.optShittyoRD2 = New System.Windows.Forms.RadioButton()
        Me.optShittyoRD1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.optShittyoTaikan3 = New System.Windows.Forms.RadioButton()
        Me.optShittyoTaikan2 = New System.Windows.Forms.RadioButton()
        Me.optShittyoTaikan1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.optShittyoLU3 = New System.Windows.Forms.RadioButton()
        Me.optShittyoLU2 = New System.Windows.Forms.RadioButton()
        Me.optShittyoLU1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.optShittyoRU3 = New System.Windows.Forms.RadioButton()
        Me.optShittyoRU2 = New System.Windows.Forms.RadioButton()
        Me.optShittyoRU1 = New System.Windows.Forms.RadioButton()
        Me.chkShittyo = New System.Windows.Forms.CheckBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.optKansetuItamiKeika3 = New System.Windows.Forms.RadioButton()
        Me.optKansetuItamiKeika2 = New System.Windows.Forms.RadioButton()
        Me.optKansetuItamiKeika1 = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.optKansetuItami3 = New System.Windows.Forms.RadioButton()
        Me.optKansetuItami2 = New System.Windows.Forms.RadioButton()
        Me.optKansetuItami1 = New System.Windows.Forms.RadioButton()
        Me.txtKansetuItamiBui = New WakoTextBox7.WakoTextBox7()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chkKansetuItami = New System.Windows.Forms.CheckBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.txtKansetuBui = New WakoTextBox7.WakoTextBox7()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.optKansetuOther3 = New System.Windows.Forms.RadioButton()
        Me.optKansetuOther2 = New System.Windows.Forms.RadioButton()
        Me.optKansetuOther1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.optHizaL3 = New System.Windows.Forms.RadioButton()
        Me.optHizaL2 = New System.Windows.Forms.RadioButton()
        Me.optHizaL1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.optHizaR3 = New System.Windows.Forms.RadioButton()
        Me.optHizaR2 = New System.Windows.Forms.RadioButton()
        Me.optHizaR1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.optKokanL3 = New System.Windows.Forms.RadioButton()
        Me.optKokanL2 = New System.Windows.Forms.RadioButton()
        Me.optKokanL1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.optKokanR3 = New System.Windows.Forms.RadioButton()
        Me.optKokanR2 = New System.Windows.Forms.RadioButton()
        Me.optKokanR1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.optHijiL3 = New System.Windows.Forms.RadioButton()
        Me.optHijiL2 = New System.Windows.Forms.RadioButton()
        Me.optHijiL1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.optHijiR3 = New System.Windows.Forms.RadioButton()
        Me.optHijiR2 = New System.Windows.Forms.RadioButton()
        Me.optHijiR1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.optKataL3 = New System.Windows.Forms.RadioButton()
        Me.optKataL2 = New System.Windows.Forms.RadioButton()
        Me.optKataL1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.optKataR3 = New System.Windows.Forms.RadioButton()
        Me.optKataR2 = New System.Windows.Forms.RadioButton()
        Me.optKataR1 = New System.Windows.Forms.RadioButton()
        Me.chkKansetu = New System.Windows.Forms.CheckBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.optKinryokuTeika3 = New System.Windows.Forms.RadioButton()
        Me.optKinryokuTeika2 = New System.Windows.Forms.RadioButton()
        Me.optKinryokuTeika1 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.optKinryoku3 = New System.Windows.Forms.RadioButton()
        Me.optKinryoku2 = New System.Windows.Forms.RadioButton()
        Me.optKinryoku1 = New System.Windows.Forms.RadioButton()
        Me.txtKinryokuBui = New WakoTextBox7.WakoTextBox7()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkKinryoku = New System.Windows.Forms.CheckBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txtMahiBui = New WakoTextBox7.WakoTextBox7()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.optMahiOther3 = New System.Windows.Forms.RadioButton()
        Me.optMahiOther2 = New System.Windows.Forms.RadioButton()
        Me.optMahiOther1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.optMahiLD3 = New System.Windows.Forms.RadioButton()
        Me.optMahiLD2 = New System.Windows.Forms.RadioButton()
        Me.optMahiLD1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.optMahiRD3 = New System.Windows.Forms.RadioButton()
        Me.optMahiRD2 = New System.Windows.Forms.RadioButton()
        Me.optMahiRD1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.optMahiLU3 = New System.Windows.Forms.RadioButton()
        Me.optMahiLU2 = New System.Windows.Forms.RadioButton()
        Me.optMahiLU1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.optMahiRU3 = New System.Windows.Forms.RadioButton()
        Me.optMahiRU2 = New System.Windows.Forms.RadioButton()
        Me.optMahiRU1 = New System.Windows.Forms.RadioButton()
        Me.chkMahi = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtShishiBui = New WakoTextBox7.WakoTextBox7()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkShishi = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.optTaijyu3 = New System.Windows.Forms.RadioButton()
        Me.optTaijyu2 = New System.Windows.Forms.RadioButton()
        Me.optTaijyu1 = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTaijyu = New WakoTextBox7.WakoTextBox7()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtShintyo = New WakoTextBox7.WakoTextBox7()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.optKikiudeL = New System.Windows.Forms.RadioButton()
        Me.optKikiudeR = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.chkIryo11 = New System.Windows.Forms.CheckBox()
        Me.chkIryo14 = New System.Windows.Forms.CheckBox()
        Me.chkIryo13 = New System.Windows.Forms.CheckBox()
        Me.chkIryo12 = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtKakutan = New WakoTextBox7.WakoTextBox7()
        Me.chkIryo10 = New System.Windows.Forms.CheckBox()
        Me.chkIryo9 = New System.Windows.Forms.CheckBox()
        Me.chkIryo8 = New System.Windows.Forms.CheckBox()
        Me.chkIryo7 = New System.Windows.Forms.CheckBox()
        Me.chkIryo6 = New System.Windows.Forms.CheckBox()
        Me.chkIryo5 = New System.Windows.Forms.CheckBox()
        Me.chkIryo4 = New System.Windows.Forms.CheckBox()
        Me.chkIryo3 = New System.Windows.Forms.CheckBox()
        Me.chkIryo2 = New System.Windows.Forms.CheckBox()
        Me.chkIryo1 = New System.Windows.Forms.CheckBox()
        Me.chkIryoUmu = New System.Windows.Forms.CheckBox()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.optTenkan4 = New System.Windows.Forms.RadioButton()
        Me.optTenkan3 = New System.Windows.Forms.RadioButton()
        Me.optTenkan2 = New System.Windows.Forms.RadioButton()
        Me.optTenkan1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.chkShinkei3 = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.optSenmonka2 = New System.Windows.Forms.RadioButton()
        Me.txtSenmonka = New WakoTextBox7.WakoTextBox7()
        Me.optSenmonka1 = New System.Windows.Forms.RadioButton()
        Me.txtShinkeiOther = New WakoTextBox7.WakoTextBox7()
        Me.chkShinkei11 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei10 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei9 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei8 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei7 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei6 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei5 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei4 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei2 = New System.Windows.Forms.CheckBox()
        Me.chkShinkei1 = New System.Windows.Forms.CheckBox()
        Me.chkShinkeiUmu = New System.Windows.Forms.CheckBox()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.cmbTekio = New WakoComboBox7.WakoComboBox7()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmbTaijin = New WakoComboBox7.WakoComboBox7()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmbFukuyaku = New WakoComboBox7.WakoComboBox7()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cmbKinsen = New WakoComboBox7.WakoComboBox7()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbHosei = New WakoComboBox7.WakoComboBox7()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbSeikatuRizumu = New WakoComboBox7.WakoComboBox7()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbSyokuji = New WakoComboBox7.WakoComboBox7()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtSeikatuHanteiJiki = New WakoTextBox7.WakoTextBox7()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.cmbNoryokuSyogai = New WakoComboBox7.WakoComboBox7()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbSeishinSyojo = New WakoComboBox7.WakoComboBox7()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSeishinHanteiJiki = New WakoTextBox7.WakoTextBox7()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.txtKodoOther = New WakoTextBox7.WakoTextBox7()
        Me.chkKodo11 = New System.Windows.Forms.CheckBox()
        Me.chkKodo10 = New System.Windows.Forms.CheckBox()
        Me.chkKodo9 = New System.Windows.Forms.CheckBox()
        Me.chkKodo8 = New System.Windows.Forms.CheckBox()
        Me.chkKodo7 = New System.Windows.Forms.CheckBox()
        Me.chkKodo6 = New System.Windows.Forms.CheckBox()
        Me.chkKodo5 = New System.Windows.Forms.CheckBox()
        Me.chkKodo4 = New System.Windows.Forms.CheckBox()
        Me.chkKodo3 = New System.Windows.Forms.CheckBox()
        Me.chkKodo2 = New System.Windows.Forms.CheckBox()
        Me.chkKodo1 = New System.Windows.Forms.CheckBox()
        Me.chkKodoUmu = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.txtTokki = New WakoTextBox7.WakoTextBox7()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.optKansen3 = New System.Windows.Forms.RadioButton()
        Me.optKansen2 = New System.Windows.Forms.RadioButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtKansen = New WakoTextBox7.WakoTextBox7()
        Me.optKansen1 = New System.Windows.Forms.RadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtServiceOther2 = New WakoTextBox7.WakoTextBox7()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtServiceSeishin = New WakoTextBox7.WakoTextBox7()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtServiceKodo = New WakoTextBox7.WakoTextBox7()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtServiceIdo = New WakoTextBox7.WakoTextBox7()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtServiceSessyoku = New WakoTextBox7.WakoTextBox7()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtServiceEnge = New WakoTextBox7.WakoTextBox7()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtServiceKetuatu = New WakoTextBox7.WakoTextBox7()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtServiceTaisyo = New WakoTextBox7.WakoTextBox7()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtServiceOther = New WakoTextBox7.WakoTextBox7()
        Me.chkService14 = New System.Windows.Forms.CheckBox()
        Me.chkService13 = New System.Windows.Forms.CheckBox()
        Me.chkService12 = New System.Windows.Forms.CheckBox()
        Me.chkService11 = New System.Windows.Forms.CheckBox()
        Me.chkService10 = New System.Windows.Forms.CheckBox()
        Me.chkService9 = New System.Windows.Forms.CheckBox()
        Me.chkService8 = New System.Windows.Forms.CheckBox()
        Me.chkService7 = New System.Windows.Forms.CheckBox()
        Me.chkService6 = New System.Windows.Forms.CheckBox()
        Me.chkService5 = New System.Windows.Forms.CheckBox()
        Me.chkService4 = New System.Windows.Forms.CheckBox()
        Me.chkService3 = New System.Windows.Forms.CheckBox()
        Me.chkService2 = New System.Windows.Forms.CheckBox()
        Me.chkService1 = New System.Windows.Forms.CheckBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbKana)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.lbBirth)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.lbSex)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbCode)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(994, 38)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "患者情報"
        '
        'lbKana
        '
        Me.lbKana.Location = New System.Drawing.Point(799, 18)
        Me.lbKana.Name = "lbKana"
        Me.lbKana.Size = New System.Drawing.Size(189, 15)
        Me.lbKana.TabIndex = 9
        Me.lbKana.Text = "*"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(740, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(58, 15)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "フリガナ："
        '
        'lbBirth
        '
        Me.lbBirth.Location = New System.Drawing.Point(590, 18)
        Me.lbBirth.Name = "lbBirth"
        Me.lbBirth.Size = New System.Drawing.Size(121, 15)
        Me.lbBirth.TabIndex = 7
        Me.lbBirth.Text = "*"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(518, 18)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(75, 15)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "生年月日："
        '
        'lbSex
        '
        Me.lbSex.Location = New System.Drawing.Point(469, 18)
        Me.lbSex.Name = "lbSex"
        Me.lbSex.Size = New System.Drawing.Size(43, 15)
        Me.lbSex.TabIndex = 5
        Me.lbSex.Text = "*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(428, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "性別："
        '
        'lbName
        '
        Me.lbName.Location = New System.Drawing.Point(255, 18)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(171, 15)
        Me.lbName.TabIndex = 3
        Me.lbName.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(214, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "氏名："
        '
        'lbCode
        '
        Me.lbCode.Location = New System.Drawing.Point(78, 18)
        Me.lbCode.Name = "lbCode"
        Me.lbCode.Size = New System.Drawing.Size(130, 17)
        Me.lbCode.TabIndex = 1
        Me.lbCode.Text = "*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "患者番号："
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1252, 626)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.cmbDoctor)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.txtJikyuNumber)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.txtInputDay)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.chkSyokai)
        Me.TabPage1.Controls.Add(Me.txtShinsatuDay)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.chkDoui)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1244, 597)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "～傷病に関する意見"
        '
        'cmbDoctor
        '
        Me.cmbDoctor.BackColor = System.Drawing.Color.White
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Location = New System.Drawing.Point(669, 44)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbDoctor.OutBackColor = System.Drawing.Color.White
        Me.cmbDoctor.Size = New System.Drawing.Size(196, 23)
        Me.cmbDoctor.TabIndex = 28
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(607, 47)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(52, 15)
        Me.Label58.TabIndex = 27
        Me.Label58.Text = "作成医"
        '
        'txtJikyuNumber
        '
        Me.txtJikyuNumber.BackColor = System.Drawing.Color.White
        Me.txtJikyuNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJikyuNumber.Location = New System.Drawing.Point(380, 78)
        Me.txtJikyuNumber.Name = "txtJikyuNumber"
        Me.txtJikyuNumber.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtJikyuNumber.OutBackColor = System.Drawing.Color.White
        Me.txtJikyuNumber.Size = New System.Drawing.Size(157, 22)
        Me.txtJikyuNumber.TabIndex = 26
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(292, 81)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 15)
        Me.Label56.TabIndex = 19
        Me.Label56.Text = "受給者番号"
        '
        'txtInputDay
        '
        Me.txtInputDay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtInputDay.Location = New System.Drawing.Point(417, 40)
        Me.txtInputDay.Name = "txtInputDay"
        Me.txtInputDay.Size = New System.Drawing.Size(120, 22)
        Me.txtInputDay.TabIndex = 18
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(354, 46)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(52, 15)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "記入日"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtToyaku)
        Me.GroupBox6.Location = New System.Drawing.Point(19, 486)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1219, 98)
        Me.GroupBox6.TabIndex = 16
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "障害の直接の原因となっている傷病の経過及び投薬内容を含む治療内容"
        '
        'txtToyaku
        '
        Me.txtToyaku.BackColor = System.Drawing.Color.White
        Me.txtToyaku.Location = New System.Drawing.Point(26, 18)
        Me.txtToyaku.Multiline = True
        Me.txtToyaku.Name = "txtToyaku"
        Me.txtToyaku.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtToyaku.OutBackColor = System.Drawing.Color.White
        Me.txtToyaku.Size = New System.Drawing.Size(1187, 74)
        Me.txtToyaku.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtAntei)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 382)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1222, 98)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "症状としての安定性　　※不安定である場合、具体的な状況を記入。特に精神疾患・難病については症状の変動について" &
    "わかるように記入。"
        '
        'txtAntei
        '
        Me.txtAntei.BackColor = System.Drawing.Color.White
        Me.txtAntei.Location = New System.Drawing.Point(29, 18)
        Me.txtAntei.Multiline = True
        Me.txtAntei.Name = "txtAntei"
        Me.txtAntei.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtAntei.OutBackColor = System.Drawing.Color.White
        Me.txtAntei.Size = New System.Drawing.Size(1187, 74)
        Me.txtAntei.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtNDay2Byomei)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.txtNDay2End)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txtNDay2Start)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.txtNDay1Byomei)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtNDay1End)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.txtNDay1Start)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 325)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1222, 51)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "入院歴　　入院歴に日付は、H10/5/1  または　2010/5/1の形式で指定  （月までの印字ですので日は1日で）"
        '
        'txtNDay2Byomei
        '
        Me.txtNDay2Byomei.BackColor = System.Drawing.Color.White
        Me.txtNDay2Byomei.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNDay2Byomei.Location = New System.Drawing.Point(930, 18)
        Me.txtNDay2Byomei.Name = "txtNDay2Byomei"
        Me.txtNDay2Byomei.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNDay2Byomei.OutBackColor = System.Drawing.Color.White
        Me.txtNDay2Byomei.Size = New System.Drawing.Size(286, 22)
        Me.txtNDay2Byomei.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(872, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 15)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "傷病名"
        '
        'txtNDay2End
        '
        Me.txtNDay2End.BackColor = System.Drawing.Color.White
        Me.txtNDay2End.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNDay2End.Location = New System.Drawing.Point(771, 18)
        Me.txtNDay2End.Name = "txtNDay2End"
        Me.txtNDay2End.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNDay2End.OutBackColor = System.Drawing.Color.White
        Me.txtNDay2End.Size = New System.Drawing.Size(93, 22)
        Me.txtNDay2End.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(745, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 15)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "～"
        '
        'txtNDay2Start
        '
        Me.txtNDay2Start.BackColor = System.Drawing.Color.White
        Me.txtNDay2Start.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNDay2Start.Location = New System.Drawing.Point(649, 18)
        Me.txtNDay2Start.Name = "txtNDay2Start"
        Me.txtNDay2Start.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNDay2Start.OutBackColor = System.Drawing.Color.White
        Me.txtNDay2Start.Size = New System.Drawing.Size(93, 22)
        Me.txtNDay2Start.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(623, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 15)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "２."
        '
        'txtNDay1Byomei
        '
        Me.txtNDay1Byomei.BackColor = System.Drawing.Color.White
        Me.txtNDay1Byomei.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNDay1Byomei.Location = New System.Drawing.Point(313, 18)
        Me.txtNDay1Byomei.Name = "txtNDay1Byomei"
        Me.txtNDay1Byomei.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNDay1Byomei.OutBackColor = System.Drawing.Color.White
        Me.txtNDay1Byomei.Size = New System.Drawing.Size(286, 22)
        Me.txtNDay1Byomei.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(255, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 15)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "傷病名"
        '
        'txtNDay1End
        '
        Me.txtNDay1End.BackColor = System.Drawing.Color.White
        Me.txtNDay1End.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNDay1End.Location = New System.Drawing.Point(154, 18)
        Me.txtNDay1End.Name = "txtNDay1End"
        Me.txtNDay1End.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNDay1End.OutBackColor = System.Drawing.Color.White
        Me.txtNDay1End.Size = New System.Drawing.Size(93, 22)
        Me.txtNDay1End.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(128, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 15)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "～"
        '
        'txtNDay1Start
        '
        Me.txtNDay1Start.BackColor = System.Drawing.Color.White
        Me.txtNDay1Start.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtNDay1Start.Location = New System.Drawing.Point(32, 18)
        Me.txtNDay1Start.Name = "txtNDay1Start"
        Me.txtNDay1Start.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtNDay1Start.OutBackColor = System.Drawing.Color.White
        Me.txtNDay1Start.Size = New System.Drawing.Size(93, 22)
        Me.txtNDay1Start.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 15)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "１."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtByomeiDay3)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtByomei3)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtByomeiDay2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtByomei2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.cmdORCAByomei)
        Me.GroupBox3.Controls.Add(Me.txtByomeiDay1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtByomei1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 209)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1222, 110)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "傷病名     ※発症日は、H10/5/1  または　2010/5/1の形式で指定"
        '
        'txtByomeiDay3
        '
        Me.txtByomeiDay3.BackColor = System.Drawing.Color.White
        Me.txtByomeiDay3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtByomeiDay3.Location = New System.Drawing.Point(476, 82)
        Me.txtByomeiDay3.Name = "txtByomeiDay3"
        Me.txtByomeiDay3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomeiDay3.OutBackColor = System.Drawing.Color.White
        Me.txtByomeiDay3.Size = New System.Drawing.Size(169, 22)
        Me.txtByomeiDay3.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(418, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 15)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "発症日"
        '
        'txtByomei3
        '
        Me.txtByomei3.BackColor = System.Drawing.Color.White
        Me.txtByomei3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtByomei3.Location = New System.Drawing.Point(29, 82)
        Me.txtByomei3.Name = "txtByomei3"
        Me.txtByomei3.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomei3.OutBackColor = System.Drawing.Color.White
        Me.txtByomei3.Size = New System.Drawing.Size(361, 22)
        Me.txtByomei3.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 15)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "３."
        '
        'txtByomeiDay2
        '
        Me.txtByomeiDay2.BackColor = System.Drawing.Color.White
        Me.txtByomeiDay2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtByomeiDay2.Location = New System.Drawing.Point(476, 53)
        Me.txtByomeiDay2.Name = "txtByomeiDay2"
        Me.txtByomeiDay2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomeiDay2.OutBackColor = System.Drawing.Color.White
        Me.txtByomeiDay2.Size = New System.Drawing.Size(169, 22)
        Me.txtByomeiDay2.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(418, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 15)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "発症日"
        '
        'txtByomei2
        '
        Me.txtByomei2.BackColor = System.Drawing.Color.White
        Me.txtByomei2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtByomei2.Location = New System.Drawing.Point(29, 53)
        Me.txtByomei2.Name = "txtByomei2"
        Me.txtByomei2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomei2.OutBackColor = System.Drawing.Color.White
        Me.txtByomei2.Size = New System.Drawing.Size(361, 22)
        Me.txtByomei2.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 15)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "２"
        '
        'cmdORCAByomei
        '
        Me.cmdORCAByomei.Location = New System.Drawing.Point(690, 21)
        Me.cmdORCAByomei.Name = "cmdORCAByomei"
        Me.cmdORCAByomei.Size = New System.Drawing.Size(115, 43)
        Me.cmdORCAByomei.TabIndex = 4
        Me.cmdORCAByomei.Text = "ORCA参照(&O)"
        Me.cmdORCAByomei.UseVisualStyleBackColor = True
        '
        'txtByomeiDay1
        '
        Me.txtByomeiDay1.BackColor = System.Drawing.Color.White
        Me.txtByomeiDay1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtByomeiDay1.Location = New System.Drawing.Point(476, 25)
        Me.txtByomeiDay1.Name = "txtByomeiDay1"
        Me.txtByomeiDay1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomeiDay1.OutBackColor = System.Drawing.Color.White
        Me.txtByomeiDay1.Size = New System.Drawing.Size(169, 22)
        Me.txtByomeiDay1.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(418, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "発症日"
        '
        'txtByomei1
        '
        Me.txtByomei1.BackColor = System.Drawing.Color.White
        Me.txtByomei1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtByomei1.Location = New System.Drawing.Point(29, 25)
        Me.txtByomei1.Name = "txtByomei1"
        Me.txtByomei1.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtByomei1.OutBackColor = System.Drawing.Color.White
        Me.txtByomei1.Size = New System.Drawing.Size(361, 22)
        Me.txtByomei1.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "１."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtTakaOther)
        Me.GroupBox2.Controls.Add(Me.chkTakaOther)
        Me.GroupBox2.Controls.Add(Me.chkShika)
        Me.GroupBox2.Controls.Add(Me.chkRiha)
        Me.GroupBox2.Controls.Add(Me.chkJibika)
        Me.GroupBox2.Controls.Add(Me.chkGanka)
        Me.GroupBox2.Controls.Add(Me.chkFujin)
        Me.GroupBox2.Controls.Add(Me.chkHinyo)
        Me.GroupBox2.Controls.Add(Me.chkHifuka)
        Me.GroupBox2.Controls.Add(Me.chkNoushinkei)
        Me.GroupBox2.Controls.Add(Me.chkSeikei)
        Me.GroupBox2.Controls.Add(Me.chkGeka)
        Me.GroupBox2.Controls.Add(Me.chkSeishin)
        Me.GroupBox2.Controls.Add(Me.chkNaika)
        Me.GroupBox2.Controls.Add(Me.chkTakaNashi)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 105)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1222, 98)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "他科受診"
        '
        'txtTakaOther
        '
        Me.txtTakaOther.BackColor = System.Drawing.Color.White
        Me.txtTakaOther.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtTakaOther.Location = New System.Drawing.Point(77, 67)
        Me.txtTakaOther.Name = "txtTakaOther"
        Me.txtTakaOther.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtTakaOther.OutBackColor = System.Drawing.Color.White
        Me.txtTakaOther.Size = New System.Drawing.Size(231, 22)
        Me.txtTakaOther.TabIndex = 25
        '
        'chkTakaOther
        '
        Me.chkTakaOther.AutoSize = True
        Me.chkTakaOther.Location = New System.Drawing.Point(6, 69)
        Me.chkTakaOther.Name = "chkTakaOther"
        Me.chkTakaOther.Size = New System.Drawing.Size(64, 19)
        Me.chkTakaOther.TabIndex = 24
        Me.chkTakaOther.Text = "その他"
        Me.chkTakaOther.UseVisualStyleBackColor = True
        '
        'chkShika
        '
        Me.chkShika.AutoSize = True
        Me.chkShika.Location = New System.Drawing.Point(1038, 44)
        Me.chkShika.Name = "chkShika"
        Me.chkShika.Size = New System.Drawing.Size(56, 19)
        Me.chkShika.TabIndex = 23
        Me.chkShika.Text = "歯科"
        Me.chkShika.UseVisualStyleBackColor = True
        '
        'chkRiha
        '
        Me.chkRiha.AutoSize = True
        Me.chkRiha.Location = New System.Drawing.Point(938, 44)
        Me.chkRiha.Name = "chkRiha"
        Me.chkRiha.Size = New System.Drawing.Size(83, 19)
        Me.chkRiha.TabIndex = 22
        Me.chkRiha.Text = "リハビリ科"
        Me.chkRiha.UseVisualStyleBackColor = True
        '
        'chkJibika
        '
        Me.chkJibika.AutoSize = True
        Me.chkJibika.Location = New System.Drawing.Point(821, 44)
        Me.chkJibika.Name = "chkJibika"
        Me.chkJibika.Size = New System.Drawing.Size(101, 19)
        Me.chkJibika.TabIndex = 21
        Me.chkJibika.Text = "耳鼻咽喉科"
        Me.chkJibika.UseVisualStyleBackColor = True
        '
        'chkGanka
        '
        Me.chkGanka.AutoSize = True
        Me.chkGanka.Location = New System.Drawing.Point(749, 44)
        Me.chkGanka.Name = "chkGanka"
        Me.chkGanka.Size = New System.Drawing.Size(56, 19)
        Me.chkGanka.TabIndex = 20
        Me.chkGanka.Text = "眼科"
        Me.chkGanka.UseVisualStyleBackColor = True
        '
        'chkFujin
        '
        Me.chkFujin.AutoSize = True
        Me.chkFujin.Location = New System.Drawing.Point(661, 44)
        Me.chkFujin.Name = "chkFujin"
        Me.chkFujin.Size = New System.Drawing.Size(71, 19)
        Me.chkFujin.TabIndex = 19
        Me.chkFujin.Text = "婦人科"
        Me.chkFujin.UseVisualStyleBackColor = True
        '
        'chkHinyo
        '
        Me.chkHinyo.AutoSize = True
        Me.chkHinyo.Location = New System.Drawing.Point(559, 44)
        Me.chkHinyo.Name = "chkHinyo"
        Me.chkHinyo.Size = New System.Drawing.Size(86, 19)
        Me.chkHinyo.TabIndex = 18
        Me.chkHinyo.Text = "泌尿器科"
        Me.chkHinyo.UseVisualStyleBackColor = True
        '
        'chkHifuka
        '
        Me.chkHifuka.AutoSize = True
        Me.chkHifuka.Location = New System.Drawing.Point(464, 44)
        Me.chkHifuka.Name = "chkHifuka"
        Me.chkHifuka.Size = New System.Drawing.Size(71, 19)
        Me.chkHifuka.TabIndex = 17
        Me.chkHifuka.Text = "皮膚科"
        Me.chkHifuka.UseVisualStyleBackColor = True
        '
        'chkNoushinkei
        '
        Me.chkNoushinkei.AutoSize = True
        Me.chkNoushinkei.Location = New System.Drawing.Point(347, 44)
        Me.chkNoushinkei.Name = "chkNoushinkei"
        Me.chkNoushinkei.Size = New System.Drawing.Size(101, 19)
        Me.chkNoushinkei.TabIndex = 16
        Me.chkNoushinkei.Text = "脳神経外科"
        Me.chkNoushinkei.UseVisualStyleBackColor = True
        '
        'chkSeikei
        '
        Me.chkSeikei.AutoSize = True
        Me.chkSeikei.Location = New System.Drawing.Point(242, 44)
        Me.chkSeikei.Name = "chkSeikei"
        Me.chkSeikei.Size = New System.Drawing.Size(86, 19)
        Me.chkSeikei.TabIndex = 15
        Me.chkSeikei.Text = "整形外科"
        Me.chkSeikei.UseVisualStyleBackColor = True
        '
        'chkGeka
        '
        Me.chkGeka.AutoSize = True
        Me.chkGeka.Location = New System.Drawing.Point(170, 44)
        Me.chkGeka.Name = "chkGeka"
        Me.chkGeka.Size = New System.Drawing.Size(56, 19)
        Me.chkGeka.TabIndex = 14
        Me.chkGeka.Text = "外科"
        Me.chkGeka.UseVisualStyleBackColor = True
        '
        'chkSeishin
        '
        Me.chkSeishin.AutoSize = True
        Me.chkSeishin.Location = New System.Drawing.Point(82, 44)
        Me.chkSeishin.Name = "chkSeishin"
        Me.chkSeishin.Size = New System.Drawing.Size(71, 19)
        Me.chkSeishin.TabIndex = 13
        Me.chkSeishin.Text = "精神科"
        Me.chkSeishin.UseVisualStyleBackColor = True
        '
        'chkNaika
        '
        Me.chkNaika.AutoSize = True
        Me.chkNaika.Location = New System.Drawing.Point(6, 44)
        Me.chkNaika.Name = "chkNaika"
        Me.chkNaika.Size = New System.Drawing.Size(56, 19)
        Me.chkNaika.TabIndex = 12
        Me.chkNaika.Text = "内科"
        Me.chkNaika.UseVisualStyleBackColor = True
        '
        'chkTakaNashi
        '
        Me.chkTakaNashi.AutoSize = True
        Me.chkTakaNashi.Location = New System.Drawing.Point(6, 21)
        Me.chkTakaNashi.Name = "chkTakaNashi"
        Me.chkTakaNashi.Size = New System.Drawing.Size(82, 19)
        Me.chkTakaNashi.TabIndex = 0
        Me.chkTakaNashi.Text = "受診無し"
        Me.chkTakaNashi.UseVisualStyleBackColor = True
        '
        'chkSyokai
        '
        Me.chkSyokai.AutoSize = True
        Me.chkSyokai.Location = New System.Drawing.Point(19, 80)
        Me.chkSyokai.Name = "chkSyokai"
        Me.chkSyokai.Size = New System.Drawing.Size(143, 19)
        Me.chkSyokai.TabIndex = 3
        Me.chkSyokai.Text = "意見書が初回作成"
        Me.chkSyokai.UseVisualStyleBackColor = True
        '
        'txtShinsatuDay
        '
        Me.txtShinsatuDay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtShinsatuDay.Location = New System.Drawing.Point(113, 40)
        Me.txtShinsatuDay.Name = "txtShinsatuDay"
        Me.txtShinsatuDay.Size = New System.Drawing.Size(120, 22)
        Me.txtShinsatuDay.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "最終診察日"
        '
        'chkDoui
        '
        Me.chkDoui.AutoSize = True
        Me.chkDoui.Location = New System.Drawing.Point(19, 15)
        Me.chkDoui.Name = "chkDoui"
        Me.chkDoui.Size = New System.Drawing.Size(470, 19)
        Me.chkDoui.TabIndex = 0
        Me.chkDoui.Text = "本意見書がサービス等利用計画の作成に当たって利用されることに同意する"
        Me.chkDoui.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox34)
        Me.TabPage2.Controls.Add(Me.GroupBox33)
        Me.TabPage2.Controls.Add(Me.GroupBox32)
        Me.TabPage2.Controls.Add(Me.GroupBox31)
        Me.TabPage2.Controls.Add(Me.GroupBox30)
        Me.TabPage2.Controls.Add(Me.GroupBox29)
        Me.TabPage2.Controls.Add(Me.GroupBox28)
        Me.TabPage2.Controls.Add(Me.GroupBox27)
        Me.TabPage2.Controls.Add(Me.GroupBox26)
        Me.TabPage2.Controls.Add(Me.GroupBox25)
        Me.TabPage2.Controls.Add(Me.GroupBox24)
        Me.TabPage2.Controls.Add(Me.GroupBox23)
        Me.TabPage2.Controls.Add(Me.GroupBox22)
        Me.TabPage2.Controls.Add(Me.GroupBox21)
        Me.TabPage2.Controls.Add(Me.GroupBox20)
        Me.TabPage2.Controls.Add(Me.GroupBox19)
        Me.TabPage2.Controls.Add(Me.GroupBox18)
        Me.TabPage2.Controls.Add(Me.GroupBox17)
        Me.TabPage2.Controls.Add(Me.GroupBox16)
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1244, 597)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "身体の状態に関する意見"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.optHifu3)
        Me.GroupBox34.Controls.Add(Me.optHifu2)
        Me.GroupBox34.Controls.Add(Me.optHifu1)
        Me.GroupBox34.Controls.Add(Me.txtHifuBui)
        Me.GroupBox34.Controls.Add(Me.Label31)
        Me.GroupBox34.Controls.Add(Me.chkHifu)
        Me.GroupBox34.Location = New System.Drawing.Point(16, 457)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(1222, 43)
        Me.GroupBox34.TabIndex = 27
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "その他の皮膚疾患"
        '
        'optHifu3
        '
        Me.optHifu3.AutoSize = True
        Me.optHifu3.Location = New System.Drawing.Point(558, 16)
        Me.optHifu3.Name = "optHifu3"
        Me.optHifu3.Size = New System.Drawing.Size(40, 19)
        Me.optHifu3.TabIndex = 8
        Me.optHifu3.TabStop = True
        Me.optHifu3.Text = "重"
        Me.optHifu3.UseVisualStyleBackColor = True
        '
        'optHifu2
        '
        Me.optHifu2.AutoSize = True
        Me.optHifu2.Location = New System.Drawing.Point(512, 16)
        Me.optHifu2.Name = "optHifu2"
        Me.optHifu2.Size = New System.Drawing.Size(40, 19)
        Me.optHifu2.TabIndex = 7
        Me.optHifu2.TabStop = True
        Me.optHifu2.Text = "中"
        Me.optHifu2.UseVisualStyleBackColor = True
        '
        'optHifu1
        '
        Me.optHifu1.AutoSize = True
        Me.optHifu1.Location = New System.Drawing.Point(466, 16)
        Me.optHifu1.Name = "optHifu1"
        Me.optHifu1.Size = New System.Drawing.Size(40, 19)
        Me.optHifu1.TabIndex = 6
        Me.optHifu1.TabStop = True
        Me.optHifu1.Text = "軽"
        Me.optHifu1.UseVisualStyleBackColor = True
        '
        'txtHifuBui
        '
        Me.txtHifuBui.BackColor = System.Drawing.Color.White
        Me.txtHifuBui.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtHifuBui.Location = New System.Drawing.Point(112, 16)
        Me.txtHifuBui.Name = "txtHifuBui"
        Me.txtHifuBui.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtHifuBui.OutBackColor = System.Drawing.Color.White
        Me.txtHifuBui.Size = New System.Drawing.Size(341, 22)
        Me.txtHifuBui.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(59, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 15)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "部位"
        '
        'chkHifu
        '
        Me.chkHifu.AutoSize = True
        Me.chkHifu.Location = New System.Drawing.Point(9, 18)
        Me.chkHifu.Name = "chkHifu"
        Me.chkHifu.Size = New System.Drawing.Size(41, 19)
        Me.chkHifu.TabIndex = 2
        Me.chkHifu.Text = "無"
        Me.chkHifu.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.optJyokuso3)
        Me.GroupBox33.Controls.Add(Me.optJyokuso2)
        Me.GroupBox33.Controls.Add(Me.optJyokuso1)
        Me.GroupBox33.Controls.Add(Me.txtJyokusoBui)
        Me.GroupBox33.Controls.Add(Me.Label30)
        Me.GroupBox33.Controls.Add(Me.chkJyokuso)
        Me.GroupBox33.Location = New System.Drawing.Point(16, 408)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1222, 43)
        Me.GroupBox33.TabIndex = 26
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "褥瘡"
        '
        'optJyokuso3
        '
        Me.optJyokuso3.AutoSize = True
        Me.optJyokuso3.Location = New System.Drawing.Point(558, 16)
        Me.optJyokuso3.Name = "optJyokuso3"
        Me.optJyokuso3.Size = New System.Drawing.Size(40, 19)
        Me.optJyokuso3.TabIndex = 8
        Me.optJyokuso3.TabStop = True
        Me.optJyokuso3.Text = "重"
        Me.optJyokuso3.UseVisualStyleBackColor = True
        '
        'optJyokuso2
        '
        Me.optJyokuso2.AutoSize = True
        Me.optJyokuso2.Location = New System.Drawing.Point(512, 16)
        Me.optJyokuso2.Name = "optJyokuso2"
        Me.optJyokuso2.Size = New System.Drawing.Size(40, 19)
        Me.optJyokuso2.TabIndex = 7
        Me.optJyokuso2.TabStop = True
        Me.optJyokuso2.Text = "中"
        Me.optJyokuso2.UseVisualStyleBackColor = True
        '
        'optJyokuso1
        '
        Me.optJyokuso1.AutoSize = True
        Me.optJyokuso1.Location = New System.Drawing.Point(466, 16)
        Me.optJyokuso1.Name = "optJyokuso1"
        Me.optJyokuso1.Size = New System.Drawing.Size(40, 19)
        Me.optJyokuso1.TabIndex = 6
        Me.optJyokuso1.TabStop = True
        Me.optJyokuso1.Text = "軽"
        Me.optJyokuso1.UseVisualStyleBackColor = True
        '
        'txtJyokusoBui
        '
        Me.txtJyokusoBui.BackColor = System.Drawing.Color.White
        Me.txtJyokusoBui.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtJyokusoBui.Location = New System.Drawing.Point(112, 16)
        Me.txtJyokusoBui.Name = "txtJyokusoBui"
        Me.txtJyokusoBui.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtJyokusoBui.OutBackColor = System.Drawing.Color.White
        Me.txtJyokusoBui.Size = New System.Drawing.Size(341, 22)
        Me.txtJyokusoBui.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(59, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 15)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "部位"
        '
        'chkJyokuso
        '
        Me.chkJyokuso.AutoSize = True
        Me.chkJyokuso.Location = New System.Drawing.Point(9, 18)
        Me.chkJyokuso.Name = "chkJyokuso"
        Me.chkJyokuso.Size = New System.Drawing.Size(41, 19)
        Me.chkJyokuso.TabIndex = 2
        Me.chkJyokuso.Text = "無"
        Me.chkJyokuso.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.optShittyoLD3)
        Me.GroupBox32.Controls.Add(Me.optShittyoLD2)
        Me.GroupBox32.Controls.Add(Me.optShittyoLD1)
        Me.GroupBox32.Location = New System.Drawing.Point(699, 359)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(539, 43)
        Me.GroupBox32.TabIndex = 25
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "下肢　左"
        '
        'optShittyoLD3
        '
        Me.optShittyoLD3.AutoSize = True
        Me.optShittyoLD3.Location = New System.Drawing.Point(98, 18)
        Me.optShittyoLD3.Name = "optShittyoLD3"
        Me.optShittyoLD3.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoLD3.TabIndex = 4
        Me.optShittyoLD3.TabStop = True
        Me.optShittyoLD3.Text = "重"
        Me.optShittyoLD3.UseVisualStyleBackColor = True
        '
        'optShittyoLD2
        '
        Me.optShittyoLD2.AutoSize = True
        Me.optShittyoLD2.Location = New System.Drawing.Point(52, 18)
        Me.optShittyoLD2.Name = "optShittyoLD2"
        Me.optShittyoLD2.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoLD2.TabIndex = 3
        Me.optShittyoLD2.TabStop = True
        Me.optShittyoLD2.Text = "中"
        Me.optShittyoLD2.UseVisualStyleBackColor = True
        '
        'optShittyoLD1
        '
        Me.optShittyoLD1.AutoSize = True
        Me.optShittyoLD1.Location = New System.Drawing.Point(6, 18)
        Me.optShittyoLD1.Name = "optShittyoLD1"
        Me.optShittyoLD1.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoLD1.TabIndex = 2
        Me.optShittyoLD1.TabStop = True
        Me.optShittyoLD1.Text = "軽"
        Me.optShittyoLD1.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.optShittyoRD3)
        Me.GroupBox31.Controls.Add(Me.optShittyoRD2)
        Me.GroupBox31.Controls.Add(Me.optShittyoRD1)
        Me.GroupBox31.Location = New System.Drawing.Point(542, 359)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox31.TabIndex = 24
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "下肢　右"
        '
        'optShittyoRD3
        '
        Me.optShittyoRD3.AutoSize = True
        Me.optShittyoRD3.Location = New System.Drawing.Point(98, 18)
        Me.optShittyoRD3.Name = "optShittyoRD3"
        Me.optShittyoRD3.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoRD3.TabIndex = 4
        Me.optShittyoRD3.TabStop = True
        Me.optShittyoRD3.Text = "重"
        Me.optShittyoRD3.UseVisualStyleBackColor = True
        '
        'optShittyoRD2
        '
        Me.optShittyoRD2.AutoSize = True
        Me.optShittyoRD2.Location = New System.Drawing.Point(52, 18)
        Me.optShittyoRD2.Name = "optShittyoRD2"
        Me.optShittyoRD2.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoRD2.TabIndex = 3
        Me.optShittyoRD2.TabStop = True
        Me.optShittyoRD2.Text = "中"
        Me.optShittyoRD2.UseVisualStyleBackColor = True
        '
        'optShittyoRD1
        '
        Me.optShittyoRD1.AutoSize = True
        Me.optShittyoRD1.Location = New System.Drawing.Point(6, 18)
        Me.optShittyoRD1.Name = "optShittyoRD1"
        Me.optShittyoRD1.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoRD1.TabIndex = 2
        Me.optShittyoRD1.TabStop = True
        Me.optShittyoRD1.Text = "軽"
        Me.optShittyoRD1.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.optShittyoTaikan3)
        Me.GroupBox30.Controls.Add(Me.optShittyoTaikan2)
        Me.GroupBox30.Controls.Add(Me.optShittyoTaikan1)
        Me.GroupBox30.Location = New System.Drawing.Point(385, 359)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox30.TabIndex = 23
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "体幹"
        '
        'optShittyoTaikan3
        '
        Me.optShittyoTaikan3.AutoSize = True
        Me.optShittyoTaikan3.Location = New System.Drawing.Point(98, 18)
        Me.optShittyoTaikan3.Name = "optShittyoTaikan3"
        Me.optShittyoTaikan3.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoTaikan3.TabIndex = 4
        Me.optShittyoTaikan3.TabStop = True
        Me.optShittyoTaikan3.Text = "重"
        Me.optShittyoTaikan3.UseVisualStyleBackColor = True
        '
        'optShittyoTaikan2
        '
        Me.optShittyoTaikan2.AutoSize = True
        Me.optShittyoTaikan2.Location = New System.Drawing.Point(52, 18)
        Me.optShittyoTaikan2.Name = "optShittyoTaikan2"
        Me.optShittyoTaikan2.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoTaikan2.TabIndex = 3
        Me.optShittyoTaikan2.TabStop = True
        Me.optShittyoTaikan2.Text = "中"
        Me.optShittyoTaikan2.UseVisualStyleBackColor = True
        '
        'optShittyoTaikan1
        '
        Me.optShittyoTaikan1.AutoSize = True
        Me.optShittyoTaikan1.Location = New System.Drawing.Point(6, 18)
        Me.optShittyoTaikan1.Name = "optShittyoTaikan1"
        Me.optShittyoTaikan1.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoTaikan1.TabIndex = 2
        Me.optShittyoTaikan1.TabStop = True
        Me.optShittyoTaikan1.Text = "軽"
        Me.optShittyoTaikan1.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.optShittyoLU3)
        Me.GroupBox29.Controls.Add(Me.optShittyoLU2)
        Me.GroupBox29.Controls.Add(Me.optShittyoLU1)
        Me.GroupBox29.Location = New System.Drawing.Point(228, 359)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox29.TabIndex = 22
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "上肢　左"
        '
        'optShittyoLU3
        '
        Me.optShittyoLU3.AutoSize = True
        Me.optShittyoLU3.Location = New System.Drawing.Point(98, 18)
        Me.optShittyoLU3.Name = "optShittyoLU3"
        Me.optShittyoLU3.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoLU3.TabIndex = 4
        Me.optShittyoLU3.TabStop = True
        Me.optShittyoLU3.Text = "重"
        Me.optShittyoLU3.UseVisualStyleBackColor = True
        '
        'optShittyoLU2
        '
        Me.optShittyoLU2.AutoSize = True
        Me.optShittyoLU2.Location = New System.Drawing.Point(52, 18)
        Me.optShittyoLU2.Name = "optShittyoLU2"
        Me.optShittyoLU2.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoLU2.TabIndex = 3
        Me.optShittyoLU2.TabStop = True
        Me.optShittyoLU2.Text = "中"
        Me.optShittyoLU2.UseVisualStyleBackColor = True
        '
        'optShittyoLU1
        '
        Me.optShittyoLU1.AutoSize = True
        Me.optShittyoLU1.Location = New System.Drawing.Point(6, 18)
        Me.optShittyoLU1.Name = "optShittyoLU1"
        Me.optShittyoLU1.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoLU1.TabIndex = 2
        Me.optShittyoLU1.TabStop = True
        Me.optShittyoLU1.Text = "軽"
        Me.optShittyoLU1.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.optShittyoRU3)
        Me.GroupBox28.Controls.Add(Me.optShittyoRU2)
        Me.GroupBox28.Controls.Add(Me.optShittyoRU1)
        Me.GroupBox28.Controls.Add(Me.chkShittyo)
        Me.GroupBox28.Location = New System.Drawing.Point(16, 359)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(206, 43)
        Me.GroupBox28.TabIndex = 21
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "失調・不随意運動　上肢　右"
        '
        'optShittyoRU3
        '
        Me.optShittyoRU3.AutoSize = True
        Me.optShittyoRU3.Location = New System.Drawing.Point(153, 17)
        Me.optShittyoRU3.Name = "optShittyoRU3"
        Me.optShittyoRU3.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoRU3.TabIndex = 11
        Me.optShittyoRU3.TabStop = True
        Me.optShittyoRU3.Text = "重"
        Me.optShittyoRU3.UseVisualStyleBackColor = True
        '
        'optShittyoRU2
        '
        Me.optShittyoRU2.AutoSize = True
        Me.optShittyoRU2.Location = New System.Drawing.Point(107, 17)
        Me.optShittyoRU2.Name = "optShittyoRU2"
        Me.optShittyoRU2.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoRU2.TabIndex = 10
        Me.optShittyoRU2.TabStop = True
        Me.optShittyoRU2.Text = "中"
        Me.optShittyoRU2.UseVisualStyleBackColor = True
        '
        'optShittyoRU1
        '
        Me.optShittyoRU1.AutoSize = True
        Me.optShittyoRU1.Location = New System.Drawing.Point(61, 17)
        Me.optShittyoRU1.Name = "optShittyoRU1"
        Me.optShittyoRU1.Size = New System.Drawing.Size(40, 19)
        Me.optShittyoRU1.TabIndex = 9
        Me.optShittyoRU1.TabStop = True
        Me.optShittyoRU1.Text = "軽"
        Me.optShittyoRU1.UseVisualStyleBackColor = True
        '
        'chkShittyo
        '
        Me.chkShittyo.AutoSize = True
        Me.chkShittyo.Location = New System.Drawing.Point(9, 18)
        Me.chkShittyo.Name = "chkShittyo"
        Me.chkShittyo.Size = New System.Drawing.Size(41, 19)
        Me.chkShittyo.TabIndex = 3
        Me.chkShittyo.Text = "無"
        Me.chkShittyo.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.optKansetuItamiKeika3)
        Me.GroupBox27.Controls.Add(Me.optKansetuItamiKeika2)
        Me.GroupBox27.Controls.Add(Me.optKansetuItamiKeika1)
        Me.GroupBox27.Controls.Add(Me.Label29)
        Me.GroupBox27.Location = New System.Drawing.Point(631, 310)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(607, 43)
        Me.GroupBox27.TabIndex = 20
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "関節の痛み"
        '
        'optKansetuItamiKeika3
        '
        Me.optKansetuItamiKeika3.AutoSize = True
        Me.optKansetuItamiKeika3.Location = New System.Drawing.Point(350, 18)
        Me.optKansetuItamiKeika3.Name = "optKansetuItamiKeika3"
        Me.optKansetuItamiKeika3.Size = New System.Drawing.Size(55, 19)
        Me.optKansetuItamiKeika3.TabIndex = 13
        Me.optKansetuItamiKeika3.TabStop = True
        Me.optKansetuItamiKeika3.Text = "憎悪"
        Me.optKansetuItamiKeika3.UseVisualStyleBackColor = True
        '
        'optKansetuItamiKeika2
        '
        Me.optKansetuItamiKeika2.AutoSize = True
        Me.optKansetuItamiKeika2.Location = New System.Drawing.Point(270, 17)
        Me.optKansetuItamiKeika2.Name = "optKansetuItamiKeika2"
        Me.optKansetuItamiKeika2.Size = New System.Drawing.Size(55, 19)
        Me.optKansetuItamiKeika2.TabIndex = 12
        Me.optKansetuItamiKeika2.TabStop = True
        Me.optKansetuItamiKeika2.Text = "維持"
        Me.optKansetuItamiKeika2.UseVisualStyleBackColor = True
        '
        'optKansetuItamiKeika1
        '
        Me.optKansetuItamiKeika1.AutoSize = True
        Me.optKansetuItamiKeika1.Location = New System.Drawing.Point(195, 18)
        Me.optKansetuItamiKeika1.Name = "optKansetuItamiKeika1"
        Me.optKansetuItamiKeika1.Size = New System.Drawing.Size(55, 19)
        Me.optKansetuItamiKeika1.TabIndex = 11
        Me.optKansetuItamiKeika1.TabStop = True
        Me.optKansetuItamiKeika1.Text = "改善"
        Me.optKansetuItamiKeika1.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(156, 15)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "過去６ヶ月の症状の変動"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.optKansetuItami3)
        Me.GroupBox26.Controls.Add(Me.optKansetuItami2)
        Me.GroupBox26.Controls.Add(Me.optKansetuItami1)
        Me.GroupBox26.Controls.Add(Me.txtKansetuItamiBui)
        Me.GroupBox26.Controls.Add(Me.Label28)
        Me.GroupBox26.Controls.Add(Me.chkKansetuItami)
        Me.GroupBox26.Location = New System.Drawing.Point(16, 310)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(609, 43)
        Me.GroupBox26.TabIndex = 19
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "関節の痛み"
        '
        'optKansetuItami3
        '
        Me.optKansetuItami3.AutoSize = True
        Me.optKansetuItami3.Location = New System.Drawing.Point(558, 16)
        Me.optKansetuItami3.Name = "optKansetuItami3"
        Me.optKansetuItami3.Size = New System.Drawing.Size(40, 19)
        Me.optKansetuItami3.TabIndex = 8
        Me.optKansetuItami3.TabStop = True
        Me.optKansetuItami3.Text = "重"
        Me.optKansetuItami3.UseVisualStyleBackColor = True
        '
        'optKansetuItami2
        '
        Me.optKansetuItami2.AutoSize = True
        Me.optKansetuItami2.Location = New System.Drawing.Point(512, 16)
        Me.optKansetuItami2.Name = "optKansetuItami2"
        Me.optKansetuItami2.Size = New System.Drawing.Size(40, 19)
        Me.optKansetuItami2.TabIndex = 7
        Me.optKansetuItami2.TabStop = True
        Me.optKansetuItami2.Text = "中"
        Me.optKansetuItami2.UseVisualStyleBackColor = True
        '
        'optKansetuItami1
        '
        Me.optKansetuItami1.AutoSize = True
        Me.optKansetuItami1.Location = New System.Drawing.Point(466, 16)
        Me.optKansetuItami1.Name = "optKansetuItami1"
        Me.optKansetuItami1.Size = New System.Drawing.Size(40, 19)
        Me.optKansetuItami1.TabIndex = 6
        Me.optKansetuItami1.TabStop = True
        Me.optKansetuItami1.Text = "軽"
        Me.optKansetuItami1.UseVisualStyleBackColor = True
        '
        'txtKansetuItamiBui
        '
        Me.txtKansetuItamiBui.BackColor = System.Drawing.Color.White
        Me.txtKansetuItamiBui.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKansetuItamiBui.Location = New System.Drawing.Point(112, 16)
        Me.txtKansetuItamiBui.Name = "txtKansetuItamiBui"
        Me.txtKansetuItamiBui.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKansetuItamiBui.OutBackColor = System.Drawing.Color.White
        Me.txtKansetuItamiBui.Size = New System.Drawing.Size(341, 22)
        Me.txtKansetuItamiBui.TabIndex = 5
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(59, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 15)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "部位"
        '
        'chkKansetuItami
        '
        Me.chkKansetuItami.AutoSize = True
        Me.chkKansetuItami.Location = New System.Drawing.Point(9, 18)
        Me.chkKansetuItami.Name = "chkKansetuItami"
        Me.chkKansetuItami.Size = New System.Drawing.Size(41, 19)
        Me.chkKansetuItami.TabIndex = 2
        Me.chkKansetuItami.Text = "無"
        Me.chkKansetuItami.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.txtKansetuBui)
        Me.GroupBox25.Controls.Add(Me.Label27)
        Me.GroupBox25.Controls.Add(Me.optKansetuOther3)
        Me.GroupBox25.Controls.Add(Me.optKansetuOther2)
        Me.GroupBox25.Controls.Add(Me.optKansetuOther1)
        Me.GroupBox25.Location = New System.Drawing.Point(542, 261)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(696, 43)
        Me.GroupBox25.TabIndex = 18
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "その他"
        '
        'txtKansetuBui
        '
        Me.txtKansetuBui.BackColor = System.Drawing.Color.White
        Me.txtKansetuBui.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKansetuBui.Location = New System.Drawing.Point(58, 12)
        Me.txtKansetuBui.Name = "txtKansetuBui"
        Me.txtKansetuBui.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKansetuBui.OutBackColor = System.Drawing.Color.White
        Me.txtKansetuBui.Size = New System.Drawing.Size(317, 22)
        Me.txtKansetuBui.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(5, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 15)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "部位"
        '
        'optKansetuOther3
        '
        Me.optKansetuOther3.AutoSize = True
        Me.optKansetuOther3.Location = New System.Drawing.Point(473, 17)
        Me.optKansetuOther3.Name = "optKansetuOther3"
        Me.optKansetuOther3.Size = New System.Drawing.Size(40, 19)
        Me.optKansetuOther3.TabIndex = 4
        Me.optKansetuOther3.TabStop = True
        Me.optKansetuOther3.Text = "重"
        Me.optKansetuOther3.UseVisualStyleBackColor = True
        '
        'optKansetuOther2
        '
        Me.optKansetuOther2.AutoSize = True
        Me.optKansetuOther2.Location = New System.Drawing.Point(427, 17)
        Me.optKansetuOther2.Name = "optKansetuOther2"
        Me.optKansetuOther2.Size = New System.Drawing.Size(40, 19)
        Me.optKansetuOther2.TabIndex = 3
        Me.optKansetuOther2.TabStop = True
        Me.optKansetuOther2.Text = "中"
        Me.optKansetuOther2.UseVisualStyleBackColor = True
        '
        'optKansetuOther1
        '
        Me.optKansetuOther1.AutoSize = True
        Me.optKansetuOther1.Location = New System.Drawing.Point(381, 17)
        Me.optKansetuOther1.Name = "optKansetuOther1"
        Me.optKansetuOther1.Size = New System.Drawing.Size(40, 19)
        Me.optKansetuOther1.TabIndex = 2
        Me.optKansetuOther1.TabStop = True
        Me.optKansetuOther1.Text = "軽"
        Me.optKansetuOther1.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.optHizaL3)
        Me.GroupBox24.Controls.Add(Me.optHizaL2)
        Me.GroupBox24.Controls.Add(Me.optHizaL1)
        Me.GroupBox24.Location = New System.Drawing.Point(385, 261)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox24.TabIndex = 17
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "膝関節　左"
        '
        'optHizaL3
        '
        Me.optHizaL3.AutoSize = True
        Me.optHizaL3.Location = New System.Drawing.Point(98, 18)
        Me.optHizaL3.Name = "optHizaL3"
        Me.optHizaL3.Size = New System.Drawing.Size(40, 19)
        Me.optHizaL3.TabIndex = 4
        Me.optHizaL3.TabStop = True
        Me.optHizaL3.Text = "重"
        Me.optHizaL3.UseVisualStyleBackColor = True
        '
        'optHizaL2
        '
        Me.optHizaL2.AutoSize = True
        Me.optHizaL2.Location = New System.Drawing.Point(52, 18)
        Me.optHizaL2.Name = "optHizaL2"
        Me.optHizaL2.Size = New System.Drawing.Size(40, 19)
        Me.optHizaL2.TabIndex = 3
        Me.optHizaL2.TabStop = True
        Me.optHizaL2.Text = "中"
        Me.optHizaL2.UseVisualStyleBackColor = True
        '
        'optHizaL1
        '
        Me.optHizaL1.AutoSize = True
        Me.optHizaL1.Location = New System.Drawing.Point(6, 18)
        Me.optHizaL1.Name = "optHizaL1"
        Me.optHizaL1.Size = New System.Drawing.Size(40, 19)
        Me.optHizaL1.TabIndex = 2
        Me.optHizaL1.TabStop = True
        Me.optHizaL1.Text = "軽"
        Me.optHizaL1.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.optHizaR3)
        Me.GroupBox23.Controls.Add(Me.optHizaR2)
        Me.GroupBox23.Controls.Add(Me.optHizaR1)
        Me.GroupBox23.Location = New System.Drawing.Point(228, 261)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox23.TabIndex = 16
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "膝関節　右"
        '
        'optHizaR3
        '
        Me.optHizaR3.AutoSize = True
        Me.optHizaR3.Location = New System.Drawing.Point(98, 18)
        Me.optHizaR3.Name = "optHizaR3"
        Me.optHizaR3.Size = New System.Drawing.Size(40, 19)
        Me.optHizaR3.TabIndex = 4
        Me.optHizaR3.TabStop = True
        Me.optHizaR3.Text = "重"
        Me.optHizaR3.UseVisualStyleBackColor = True
        '
        'optHizaR2
        '
        Me.optHizaR2.AutoSize = True
        Me.optHizaR2.Location = New System.Drawing.Point(52, 18)
        Me.optHizaR2.Name = "optHizaR2"
        Me.optHizaR2.Size = New System.Drawing.Size(40, 19)
        Me.optHizaR2.TabIndex = 3
        Me.optHizaR2.TabStop = True
        Me.optHizaR2.Text = "中"
        Me.optHizaR2.UseVisualStyleBackColor = True
        '
        'optHizaR1
        '
        Me.optHizaR1.AutoSize = True
        Me.optHizaR1.Location = New System.Drawing.Point(6, 18)
        Me.optHizaR1.Name = "optHizaR1"
        Me.optHizaR1.Size = New System.Drawing.Size(40, 19)
        Me.optHizaR1.TabIndex = 2
        Me.optHizaR1.TabStop = True
        Me.optHizaR1.Text = "軽"
        Me.optHizaR1.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.optKokanL3)
        Me.GroupBox22.Controls.Add(Me.optKokanL2)
        Me.GroupBox22.Controls.Add(Me.optKokanL1)
        Me.GroupBox22.Location = New System.Drawing.Point(856, 212)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(382, 43)
        Me.GroupBox22.TabIndex = 15
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "股関節　左"
        '
        'optKokanL3
        '
        Me.optKokanL3.AutoSize = True
        Me.optKokanL3.Location = New System.Drawing.Point(98, 18)
        Me.optKokanL3.Name = "optKokanL3"
        Me.optKokanL3.Size = New System.Drawing.Size(40, 19)
        Me.optKokanL3.TabIndex = 4
        Me.optKokanL3.TabStop = True
        Me.optKokanL3.Text = "重"
        Me.optKokanL3.UseVisualStyleBackColor = True
        '
        'optKokanL2
        '
        Me.optKokanL2.AutoSize = True
        Me.optKokanL2.Location = New System.Drawing.Point(52, 18)
        Me.optKokanL2.Name = "optKokanL2"
        Me.optKokanL2.Size = New System.Drawing.Size(40, 19)
        Me.optKokanL2.TabIndex = 3
        Me.optKokanL2.TabStop = True
        Me.optKokanL2.Text = "中"
        Me.optKokanL2.UseVisualStyleBackColor = True
        '
        'optKokanL1
        '
        Me.optKokanL1.AutoSize = True
        Me.optKokanL1.Location = New System.Drawing.Point(6, 18)
        Me.optKokanL1.Name = "optKokanL1"
        Me.optKokanL1.Size = New System.Drawing.Size(40, 19)
        Me.optKokanL1.TabIndex = 2
        Me.optKokanL1.TabStop = True
        Me.optKokanL1.Text = "軽"
        Me.optKokanL1.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.optKokanR3)
        Me.GroupBox21.Controls.Add(Me.optKokanR2)
        Me.GroupBox21.Controls.Add(Me.optKokanR1)
        Me.GroupBox21.Location = New System.Drawing.Point(699, 212)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox21.TabIndex = 14
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "股関節　右"
        '
        'optKokanR3
        '
        Me.optKokanR3.AutoSize = True
        Me.optKokanR3.Location = New System.Drawing.Point(98, 18)
        Me.optKokanR3.Name = "optKokanR3"
        Me.optKokanR3.Size = New System.Drawing.Size(40, 19)
        Me.optKokanR3.TabIndex = 4
        Me.optKokanR3.TabStop = True
        Me.optKokanR3.Text = "重"
        Me.optKokanR3.UseVisualStyleBackColor = True
        '
        'optKokanR2
        '
        Me.optKokanR2.AutoSize = True
        Me.optKokanR2.Location = New System.Drawing.Point(52, 18)
        Me.optKokanR2.Name = "optKokanR2"
        Me.optKokanR2.Size = New System.Drawing.Size(40, 19)
        Me.optKokanR2.TabIndex = 3
        Me.optKokanR2.TabStop = True
        Me.optKokanR2.Text = "中"
        Me.optKokanR2.UseVisualStyleBackColor = True
        '
        'optKokanR1
        '
        Me.optKokanR1.AutoSize = True
        Me.optKokanR1.Location = New System.Drawing.Point(6, 18)
        Me.optKokanR1.Name = "optKokanR1"
        Me.optKokanR1.Size = New System.Drawing.Size(40, 19)
        Me.optKokanR1.TabIndex = 2
        Me.optKokanR1.TabStop = True
        Me.optKokanR1.Text = "軽"
        Me.optKokanR1.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.optHijiL3)
        Me.GroupBox20.Controls.Add(Me.optHijiL2)
        Me.GroupBox20.Controls.Add(Me.optHijiL1)
        Me.GroupBox20.Location = New System.Drawing.Point(542, 212)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox20.TabIndex = 13
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "肘関節　左"
        '
        'optHijiL3
        '
        Me.optHijiL3.AutoSize = True
        Me.optHijiL3.Location = New System.Drawing.Point(98, 18)
        Me.optHijiL3.Name = "optHijiL3"
        Me.optHijiL3.Size = New System.Drawing.Size(40, 19)
        Me.optHijiL3.TabIndex = 4
        Me.optHijiL3.TabStop = True
        Me.optHijiL3.Text = "重"
        Me.optHijiL3.UseVisualStyleBackColor = True
        '
        'optHijiL2
        '
        Me.optHijiL2.AutoSize = True
        Me.optHijiL2.Location = New System.Drawing.Point(52, 18)
        Me.optHijiL2.Name = "optHijiL2"
        Me.optHijiL2.Size = New System.Drawing.Size(40, 19)
        Me.optHijiL2.TabIndex = 3
        Me.optHijiL2.TabStop = True
        Me.optHijiL2.Text = "中"
        Me.optHijiL2.UseVisualStyleBackColor = True
        '
        'optHijiL1
        '
        Me.optHijiL1.AutoSize = True
        Me.optHijiL1.Location = New System.Drawing.Point(6, 18)
        Me.optHijiL1.Name = "optHijiL1"
        Me.optHijiL1.Size = New System.Drawing.Size(40, 19)
        Me.optHijiL1.TabIndex = 2
        Me.optHijiL1.TabStop = True
        Me.optHijiL1.Text = "軽"
        Me.optHijiL1.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.optHijiR3)
        Me.GroupBox19.Controls.Add(Me.optHijiR2)
        Me.GroupBox19.Controls.Add(Me.optHijiR1)
        Me.GroupBox19.Location = New System.Drawing.Point(385, 212)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox19.TabIndex = 12
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "肘関節　右"
        '
        'optHijiR3
        '
        Me.optHijiR3.AutoSize = True
        Me.optHijiR3.Location = New System.Drawing.Point(98, 18)
        Me.optHijiR3.Name = "optHijiR3"
        Me.optHijiR3.Size = New System.Drawing.Size(40, 19)
        Me.optHijiR3.TabIndex = 4
        Me.optHijiR3.TabStop = True
        Me.optHijiR3.Text = "重"
        Me.optHijiR3.UseVisualStyleBackColor = True
        '
        'optHijiR2
        '
        Me.optHijiR2.AutoSize = True
        Me.optHijiR2.Location = New System.Drawing.Point(52, 18)
        Me.optHijiR2.Name = "optHijiR2"
        Me.optHijiR2.Size = New System.Drawing.Size(40, 19)
        Me.optHijiR2.TabIndex = 3
        Me.optHijiR2.TabStop = True
        Me.optHijiR2.Text = "中"
        Me.optHijiR2.UseVisualStyleBackColor = True
        '
        'optHijiR1
        '
        Me.optHijiR1.AutoSize = True
        Me.optHijiR1.Location = New System.Drawing.Point(6, 18)
        Me.optHijiR1.Name = "optHijiR1"
        Me.optHijiR1.Size = New System.Drawing.Size(40, 19)
        Me.optHijiR1.TabIndex = 2
        Me.optHijiR1.TabStop = True
        Me.optHijiR1.Text = "軽"
        Me.optHijiR1.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.optKataL3)
        Me.GroupBox18.Controls.Add(Me.optKataL2)
        Me.GroupBox18.Controls.Add(Me.optKataL1)
        Me.GroupBox18.Location = New System.Drawing.Point(228, 212)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox18.TabIndex = 11
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "肩関節　左"
        '
        'optKataL3
        '
        Me.optKataL3.AutoSize = True
        Me.optKataL3.Location = New System.Drawing.Point(98, 18)
        Me.optKataL3.Name = "optKataL3"
        Me.optKataL3.Size = New System.Drawing.Size(40, 19)
        Me.optKataL3.TabIndex = 4
        Me.optKataL3.TabStop = True
        Me.optKataL3.Text = "重"
        Me.optKataL3.UseVisualStyleBackColor = True
        '
        'optKataL2
        '
        Me.optKataL2.AutoSize = True
        Me.optKataL2.Location = New System.Drawing.Point(52, 18)
        Me.optKataL2.Name = "optKataL2"
        Me.optKataL2.Size = New System.Drawing.Size(40, 19)
        Me.optKataL2.TabIndex = 3
        Me.optKataL2.TabStop = True
        Me.optKataL2.Text = "中"
        Me.optKataL2.UseVisualStyleBackColor = True
        '
        'optKataL1
        '
        Me.optKataL1.AutoSize = True
        Me.optKataL1.Location = New System.Drawing.Point(6, 18)
        Me.optKataL1.Name = "optKataL1"
        Me.optKataL1.Size = New System.Drawing.Size(40, 19)
        Me.optKataL1.TabIndex = 2
        Me.optKataL1.TabStop = True
        Me.optKataL1.Text = "軽"
        Me.optKataL1.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.optKataR3)
        Me.GroupBox17.Controls.Add(Me.optKataR2)
        Me.GroupBox17.Controls.Add(Me.optKataR1)
        Me.GroupBox17.Controls.Add(Me.chkKansetu)
        Me.GroupBox17.Location = New System.Drawing.Point(16, 212)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(206, 43)
        Me.GroupBox17.TabIndex = 10
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "関節の拘縮　　　肩関節　右"
        '
        'optKataR3
        '
        Me.optKataR3.AutoSize = True
        Me.optKataR3.Location = New System.Drawing.Point(153, 17)
        Me.optKataR3.Name = "optKataR3"
        Me.optKataR3.Size = New System.Drawing.Size(40, 19)
        Me.optKataR3.TabIndex = 11
        Me.optKataR3.TabStop = True
        Me.optKataR3.Text = "重"
        Me.optKataR3.UseVisualStyleBackColor = True
        '
        'optKataR2
        '
        Me.optKataR2.AutoSize = True
        Me.optKataR2.Location = New System.Drawing.Point(107, 17)
        Me.optKataR2.Name = "optKataR2"
        Me.optKataR2.Size = New System.Drawing.Size(40, 19)
        Me.optKataR2.TabIndex = 10
        Me.optKataR2.TabStop = True
        Me.optKataR2.Text = "中"
        Me.optKataR2.UseVisualStyleBackColor = True
        '
        'optKataR1
        '
        Me.optKataR1.AutoSize = True
        Me.optKataR1.Location = New System.Drawing.Point(61, 17)
        Me.optKataR1.Name = "optKataR1"
        Me.optKataR1.Size = New System.Drawing.Size(40, 19)
        Me.optKataR1.TabIndex = 9
        Me.optKataR1.Text = "軽"
        Me.optKataR1.UseVisualStyleBackColor = True
        '
        'chkKansetu
        '
        Me.chkKansetu.AutoSize = True
        Me.chkKansetu.Location = New System.Drawing.Point(9, 18)
        Me.chkKansetu.Name = "chkKansetu"
        Me.chkKansetu.Size = New System.Drawing.Size(41, 19)
        Me.chkKansetu.TabIndex = 3
        Me.chkKansetu.Text = "無"
        Me.chkKansetu.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.optKinryokuTeika3)
        Me.GroupBox16.Controls.Add(Me.optKinryokuTeika2)
        Me.GroupBox16.Controls.Add(Me.optKinryokuTeika1)
        Me.GroupBox16.Controls.Add(Me.Label26)
        Me.GroupBox16.Location = New System.Drawing.Point(640, 163)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(598, 43)
        Me.GroupBox16.TabIndex = 9
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "筋力の低下"
        '
        'optKinryokuTeika3
        '
        Me.optKinryokuTeika3.AutoSize = True
        Me.optKinryokuTeika3.Location = New System.Drawing.Point(350, 18)
        Me.optKinryokuTeika3.Name = "optKinryokuTeika3"
        Me.optKinryokuTeika3.Size = New System.Drawing.Size(55, 19)
        Me.optKinryokuTeika3.TabIndex = 13
        Me.optKinryokuTeika3.TabStop = True
        Me.optKinryokuTeika3.Text = "憎悪"
        Me.optKinryokuTeika3.UseVisualStyleBackColor = True
        '
        'optKinryokuTeika2
        '
        Me.optKinryokuTeika2.AutoSize = True
        Me.optKinryokuTeika2.Location = New System.Drawing.Point(270, 17)
        Me.optKinryokuTeika2.Name = "optKinryokuTeika2"
        Me.optKinryokuTeika2.Size = New System.Drawing.Size(55, 19)
        Me.optKinryokuTeika2.TabIndex = 12
        Me.optKinryokuTeika2.TabStop = True
        Me.optKinryokuTeika2.Text = "維持"
        Me.optKinryokuTeika2.UseVisualStyleBackColor = True
        '
        'optKinryokuTeika1
        '
        Me.optKinryokuTeika1.AutoSize = True
        Me.optKinryokuTeika1.Location = New System.Drawing.Point(195, 18)
        Me.optKinryokuTeika1.Name = "optKinryokuTeika1"
        Me.optKinryokuTeika1.Size = New System.Drawing.Size(55, 19)
        Me.optKinryokuTeika1.TabIndex = 11
        Me.optKinryokuTeika1.TabStop = True
        Me.optKinryokuTeika1.Text = "改善"
        Me.optKinryokuTeika1.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(156, 15)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "過去６ヶ月の症状の変動"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.optKinryoku3)
        Me.GroupBox15.Controls.Add(Me.optKinryoku2)
        Me.GroupBox15.Controls.Add(Me.optKinryoku1)
        Me.GroupBox15.Controls.Add(Me.txtKinryokuBui)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.chkKinryoku)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 163)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(609, 43)
        Me.GroupBox15.TabIndex = 8
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "筋力の低下"
        '
        'optKinryoku3
        '
        Me.optKinryoku3.AutoSize = True
        Me.optKinryoku3.Location = New System.Drawing.Point(558, 16)
        Me.optKinryoku3.Name = "optKinryoku3"
        Me.optKinryoku3.Size = New System.Drawing.Size(40, 19)
        Me.optKinryoku3.TabIndex = 8
        Me.optKinryoku3.TabStop = True
        Me.optKinryoku3.Text = "重"
        Me.optKinryoku3.UseVisualStyleBackColor = True
        '
        'optKinryoku2
        '
        Me.optKinryoku2.AutoSize = True
        Me.optKinryoku2.Location = New System.Drawing.Point(512, 16)
        Me.optKinryoku2.Name = "optKinryoku2"
        Me.optKinryoku2.Size = New System.Drawing.Size(40, 19)
        Me.optKinryoku2.TabIndex = 7
        Me.optKinryoku2.TabStop = True
        Me.optKinryoku2.Text = "中"
        Me.optKinryoku2.UseVisualStyleBackColor = True
        '
        'optKinryoku1
        '
        Me.optKinryoku1.AutoSize = True
        Me.optKinryoku1.Location = New System.Drawing.Point(466, 16)
        Me.optKinryoku1.Name = "optKinryoku1"
        Me.optKinryoku1.Size = New System.Drawing.Size(40, 19)
        Me.optKinryoku1.TabIndex = 6
        Me.optKinryoku1.TabStop = True
        Me.optKinryoku1.Text = "軽"
        Me.optKinryoku1.UseVisualStyleBackColor = True
        '
        'txtKinryokuBui
        '
        Me.txtKinryokuBui.BackColor = System.Drawing.Color.White
        Me.txtKinryokuBui.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKinryokuBui.Location = New System.Drawing.Point(112, 16)
        Me.txtKinryokuBui.Name = "txtKinryokuBui"
        Me.txtKinryokuBui.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKinryokuBui.OutBackColor = System.Drawing.Color.White
        Me.txtKinryokuBui.Size = New System.Drawing.Size(341, 22)
        Me.txtKinryokuBui.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(59, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "部位"
        '
        'chkKinryoku
        '
        Me.chkKinryoku.AutoSize = True
        Me.chkKinryoku.Location = New System.Drawing.Point(9, 18)
        Me.chkKinryoku.Name = "chkKinryoku"
        Me.chkKinryoku.Size = New System.Drawing.Size(41, 19)
        Me.chkKinryoku.TabIndex = 2
        Me.chkKinryoku.Text = "無"
        Me.chkKinryoku.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txtMahiBui)
        Me.GroupBox14.Controls.Add(Me.Label24)
        Me.GroupBox14.Controls.Add(Me.optMahiOther3)
        Me.GroupBox14.Controls.Add(Me.optMahiOther2)
        Me.GroupBox14.Controls.Add(Me.optMahiOther1)
        Me.GroupBox14.Location = New System.Drawing.Point(699, 114)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(539, 43)
        Me.GroupBox14.TabIndex = 7
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "その他"
        '
        'txtMahiBui
        '
        Me.txtMahiBui.BackColor = System.Drawing.Color.White
        Me.txtMahiBui.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMahiBui.Location = New System.Drawing.Point(58, 12)
        Me.txtMahiBui.Name = "txtMahiBui"
        Me.txtMahiBui.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtMahiBui.OutBackColor = System.Drawing.Color.White
        Me.txtMahiBui.Size = New System.Drawing.Size(317, 22)
        Me.txtMahiBui.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "部位"
        '
        'optMahiOther3
        '
        Me.optMahiOther3.AutoSize = True
        Me.optMahiOther3.Location = New System.Drawing.Point(473, 17)
        Me.optMahiOther3.Name = "optMahiOther3"
        Me.optMahiOther3.Size = New System.Drawing.Size(40, 19)
        Me.optMahiOther3.TabIndex = 4
        Me.optMahiOther3.TabStop = True
        Me.optMahiOther3.Text = "重"
        Me.optMahiOther3.UseVisualStyleBackColor = True
        '
        'optMahiOther2
        '
        Me.optMahiOther2.AutoSize = True
        Me.optMahiOther2.Location = New System.Drawing.Point(427, 17)
        Me.optMahiOther2.Name = "optMahiOther2"
        Me.optMahiOther2.Size = New System.Drawing.Size(40, 19)
        Me.optMahiOther2.TabIndex = 3
        Me.optMahiOther2.TabStop = True
        Me.optMahiOther2.Text = "中"
        Me.optMahiOther2.UseVisualStyleBackColor = True
        '
        'optMahiOther1
        '
        Me.optMahiOther1.AutoSize = True
        Me.optMahiOther1.Location = New System.Drawing.Point(381, 17)
        Me.optMahiOther1.Name = "optMahiOther1"
        Me.optMahiOther1.Size = New System.Drawing.Size(40, 19)
        Me.optMahiOther1.TabIndex = 2
        Me.optMahiOther1.TabStop = True
        Me.optMahiOther1.Text = "軽"
        Me.optMahiOther1.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.optMahiLD3)
        Me.GroupBox13.Controls.Add(Me.optMahiLD2)
        Me.GroupBox13.Controls.Add(Me.optMahiLD1)
        Me.GroupBox13.Location = New System.Drawing.Point(542, 114)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox13.TabIndex = 6
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "左下肢"
        '
        'optMahiLD3
        '
        Me.optMahiLD3.AutoSize = True
        Me.optMahiLD3.Location = New System.Drawing.Point(98, 18)
        Me.optMahiLD3.Name = "optMahiLD3"
        Me.optMahiLD3.Size = New System.Drawing.Size(40, 19)
        Me.optMahiLD3.TabIndex = 4
        Me.optMahiLD3.TabStop = True
        Me.optMahiLD3.Text = "重"
        Me.optMahiLD3.UseVisualStyleBackColor = True
        '
        'optMahiLD2
        '
        Me.optMahiLD2.AutoSize = True
        Me.optMahiLD2.Location = New System.Drawing.Point(52, 18)
        Me.optMahiLD2.Name = "optMahiLD2"
        Me.optMahiLD2.Size = New System.Drawing.Size(40, 19)
        Me.optMahiLD2.TabIndex = 3
        Me.optMahiLD2.TabStop = True
        Me.optMahiLD2.Text = "中"
        Me.optMahiLD2.UseVisualStyleBackColor = True
        '
        'optMahiLD1
        '
        Me.optMahiLD1.AutoSize = True
        Me.optMahiLD1.Location = New System.Drawing.Point(6, 18)
        Me.optMahiLD1.Name = "optMahiLD1"
        Me.optMahiLD1.Size = New System.Drawing.Size(40, 19)
        Me.optMahiLD1.TabIndex = 2
        Me.optMahiLD1.TabStop = True
        Me.optMahiLD1.Text = "軽"
        Me.optMahiLD1.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.optMahiRD3)
        Me.GroupBox12.Controls.Add(Me.optMahiRD2)
        Me.GroupBox12.Controls.Add(Me.optMahiRD1)
        Me.GroupBox12.Location = New System.Drawing.Point(385, 114)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox12.TabIndex = 5
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "右下肢"
        '
        'optMahiRD3
        '
        Me.optMahiRD3.AutoSize = True
        Me.optMahiRD3.Location = New System.Drawing.Point(98, 18)
        Me.optMahiRD3.Name = "optMahiRD3"
        Me.optMahiRD3.Size = New System.Drawing.Size(40, 19)
        Me.optMahiRD3.TabIndex = 4
        Me.optMahiRD3.TabStop = True
        Me.optMahiRD3.Text = "重"
        Me.optMahiRD3.UseVisualStyleBackColor = True
        '
        'optMahiRD2
        '
        Me.optMahiRD2.AutoSize = True
        Me.optMahiRD2.Location = New System.Drawing.Point(52, 18)
        Me.optMahiRD2.Name = "optMahiRD2"
        Me.optMahiRD2.Size = New System.Drawing.Size(40, 19)
        Me.optMahiRD2.TabIndex = 3
        Me.optMahiRD2.TabStop = True
        Me.optMahiRD2.Text = "中"
        Me.optMahiRD2.UseVisualStyleBackColor = True
        '
        'optMahiRD1
        '
        Me.optMahiRD1.AutoSize = True
        Me.optMahiRD1.Location = New System.Drawing.Point(6, 18)
        Me.optMahiRD1.Name = "optMahiRD1"
        Me.optMahiRD1.Size = New System.Drawing.Size(40, 19)
        Me.optMahiRD1.TabIndex = 2
        Me.optMahiRD1.TabStop = True
        Me.optMahiRD1.Text = "軽"
        Me.optMahiRD1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.optMahiLU3)
        Me.GroupBox11.Controls.Add(Me.optMahiLU2)
        Me.GroupBox11.Controls.Add(Me.optMahiLU1)
        Me.GroupBox11.Location = New System.Drawing.Point(228, 114)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(151, 43)
        Me.GroupBox11.TabIndex = 4
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "左上肢"
        '
        'optMahiLU3
        '
        Me.optMahiLU3.AutoSize = True
        Me.optMahiLU3.Location = New System.Drawing.Point(98, 18)
        Me.optMahiLU3.Name = "optMahiLU3"
        Me.optMahiLU3.Size = New System.Drawing.Size(40, 19)
        Me.optMahiLU3.TabIndex = 4
        Me.optMahiLU3.TabStop = True
        Me.optMahiLU3.Text = "重"
        Me.optMahiLU3.UseVisualStyleBackColor = True
        '
        'optMahiLU2
        '
        Me.optMahiLU2.AutoSize = True
        Me.optMahiLU2.Location = New System.Drawing.Point(52, 18)
        Me.optMahiLU2.Name = "optMahiLU2"
        Me.optMahiLU2.Size = New System.Drawing.Size(40, 19)
        Me.optMahiLU2.TabIndex = 3
        Me.optMahiLU2.TabStop = True
        Me.optMahiLU2.Text = "中"
        Me.optMahiLU2.UseVisualStyleBackColor = True
        '
        'optMahiLU1
        '
        Me.optMahiLU1.AutoSize = True
        Me.optMahiLU1.Location = New System.Drawing.Point(6, 18)
        Me.optMahiLU1.Name = "optMahiLU1"
        Me.optMahiLU1.Size = New System.Drawing.Size(40, 19)
        Me.optMahiLU1.TabIndex = 2
        Me.optMahiLU1.TabStop = True
        Me.optMahiLU1.Text = "軽"
        Me.optMahiLU1.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.optMahiRU3)
        Me.GroupBox10.Controls.Add(Me.optMahiRU2)
        Me.GroupBox10.Controls.Add(Me.optMahiRU1)
        Me.GroupBox10.Controls.Add(Me.chkMahi)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 114)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(206, 43)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "麻痺　右上肢"
        '
        'optMahiRU3
        '
        Me.optMahiRU3.AutoSize = True
        Me.optMahiRU3.Location = New System.Drawing.Point(153, 17)
        Me.optMahiRU3.Name = "optMahiRU3"
        Me.optMahiRU3.Size = New System.Drawing.Size(40, 19)
        Me.optMahiRU3.TabIndex = 4
        Me.optMahiRU3.TabStop = True
        Me.optMahiRU3.Text = "重"
        Me.optMahiRU3.UseVisualStyleBackColor = True
        '
        'optMahiRU2
        '
        Me.optMahiRU2.AutoSize = True
        Me.optMahiRU2.Location = New System.Drawing.Point(107, 17)
        Me.optMahiRU2.Name = "optMahiRU2"
        Me.optMahiRU2.Size = New System.Drawing.Size(40, 19)
        Me.optMahiRU2.TabIndex = 3
        Me.optMahiRU2.TabStop = True
        Me.optMahiRU2.Text = "中"
        Me.optMahiRU2.UseVisualStyleBackColor = True
        '
        'optMahiRU1
        '
        Me.optMahiRU1.AutoSize = True
        Me.optMahiRU1.Location = New System.Drawing.Point(61, 17)
        Me.optMahiRU1.Name = "optMahiRU1"
        Me.optMahiRU1.Size = New System.Drawing.Size(40, 19)
        Me.optMahiRU1.TabIndex = 2
        Me.optMahiRU1.TabStop = True
        Me.optMahiRU1.Text = "軽"
        Me.optMahiRU1.UseVisualStyleBackColor = True
        '
        'chkMahi
        '
        Me.chkMahi.AutoSize = True
        Me.chkMahi.Location = New System.Drawing.Point(11, 18)
        Me.chkMahi.Name = "chkMahi"
        Me.chkMahi.Size = New System.Drawing.Size(41, 19)
        Me.chkMahi.TabIndex = 1
        Me.chkMahi.Text = "無"
        Me.chkMahi.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtShishiBui)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.chkShishi)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 61)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1222, 47)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "四肢欠損"
        '
        'txtShishiBui
        '
        Me.txtShishiBui.BackColor = System.Drawing.Color.White
        Me.txtShishiBui.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtShishiBui.Location = New System.Drawing.Point(128, 19)
        Me.txtShishiBui.Name = "txtShishiBui"
        Me.txtShishiBui.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtShishiBui.OutBackColor = System.Drawing.Color.White
        Me.txtShishiBui.Size = New System.Drawing.Size(341, 22)
        Me.txtShishiBui.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(75, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 15)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "部位"
        '
        'chkShishi
        '
        Me.chkShishi.AutoSize = True
        Me.chkShishi.Location = New System.Drawing.Point(11, 21)
        Me.chkShishi.Name = "chkShishi"
        Me.chkShishi.Size = New System.Drawing.Size(41, 19)
        Me.chkShishi.TabIndex = 0
        Me.chkShishi.Text = "無"
        Me.chkShishi.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.optTaijyu3)
        Me.GroupBox8.Controls.Add(Me.optTaijyu2)
        Me.GroupBox8.Controls.Add(Me.optTaijyu1)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.txtTaijyu)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.txtShintyo)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Location = New System.Drawing.Point(261, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(977, 49)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "身長・体重"
        '
        'optTaijyu3
        '
        Me.optTaijyu3.AutoSize = True
        Me.optTaijyu3.Location = New System.Drawing.Point(772, 22)
        Me.optTaijyu3.Name = "optTaijyu3"
        Me.optTaijyu3.Size = New System.Drawing.Size(55, 19)
        Me.optTaijyu3.TabIndex = 9
        Me.optTaijyu3.TabStop = True
        Me.optTaijyu3.Text = "減少"
        Me.optTaijyu3.UseVisualStyleBackColor = True
        '
        'optTaijyu2
        '
        Me.optTaijyu2.AutoSize = True
        Me.optTaijyu2.Location = New System.Drawing.Point(692, 21)
        Me.optTaijyu2.Name = "optTaijyu2"
        Me.optTaijyu2.Size = New System.Drawing.Size(55, 19)
        Me.optTaijyu2.TabIndex = 8
        Me.optTaijyu2.TabStop = True
        Me.optTaijyu2.Text = "維持"
        Me.optTaijyu2.UseVisualStyleBackColor = True
        '
        'optTaijyu1
        '
        Me.optTaijyu1.AutoSize = True
        Me.optTaijyu1.Location = New System.Drawing.Point(617, 22)
        Me.optTaijyu1.Name = "optTaijyu1"
        Me.optTaijyu1.Size = New System.Drawing.Size(55, 19)
        Me.optTaijyu1.TabIndex = 7
        Me.optTaijyu1.TabStop = True
        Me.optTaijyu1.Text = "増加"
        Me.optTaijyu1.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(442, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(156, 15)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "過去６ヶ月の体重の変化"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(389, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 15)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "kg"
        '
        'txtTaijyu
        '
        Me.txtTaijyu.BackColor = System.Drawing.Color.White
        Me.txtTaijyu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTaijyu.Location = New System.Drawing.Point(286, 19)
        Me.txtTaijyu.Name = "txtTaijyu"
        Me.txtTaijyu.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtTaijyu.OutBackColor = System.Drawing.Color.White
        Me.txtTaijyu.Size = New System.Drawing.Size(93, 22)
        Me.txtTaijyu.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(233, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 15)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "体重"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(171, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 15)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "cm"
        '
        'txtShintyo
        '
        Me.txtShintyo.BackColor = System.Drawing.Color.White
        Me.txtShintyo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtShintyo.Location = New System.Drawing.Point(68, 20)
        Me.txtShintyo.Name = "txtShintyo"
        Me.txtShintyo.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtShintyo.OutBackColor = System.Drawing.Color.White
        Me.txtShintyo.Size = New System.Drawing.Size(93, 22)
        Me.txtShintyo.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 15)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "身長"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.optKikiudeL)
        Me.GroupBox7.Controls.Add(Me.optKikiudeR)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(239, 49)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "身体情報"
        '
        'optKikiudeL
        '
        Me.optKikiudeL.AutoSize = True
        Me.optKikiudeL.Location = New System.Drawing.Point(117, 21)
        Me.optKikiudeL.Name = "optKikiudeL"
        Me.optKikiudeL.Size = New System.Drawing.Size(40, 19)
        Me.optKikiudeL.TabIndex = 2
        Me.optKikiudeL.TabStop = True
        Me.optKikiudeL.Text = "左"
        Me.optKikiudeL.UseVisualStyleBackColor = True
        '
        'optKikiudeR
        '
        Me.optKikiudeR.AutoSize = True
        Me.optKikiudeR.Location = New System.Drawing.Point(61, 20)
        Me.optKikiudeR.Name = "optKikiudeR"
        Me.optKikiudeR.Size = New System.Drawing.Size(40, 19)
        Me.optKikiudeR.TabIndex = 1
        Me.optKikiudeR.TabStop = True
        Me.optKikiudeR.Text = "右"
        Me.optKikiudeR.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 15)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "利き腕"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox40)
        Me.TabPage3.Controls.Add(Me.GroupBox39)
        Me.TabPage3.Controls.Add(Me.GroupBox38)
        Me.TabPage3.Controls.Add(Me.GroupBox37)
        Me.TabPage3.Controls.Add(Me.GroupBox36)
        Me.TabPage3.Controls.Add(Me.GroupBox35)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1244, 597)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "行動及び精神等～特別な医療"
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.chkIryo11)
        Me.GroupBox40.Controls.Add(Me.chkIryo14)
        Me.GroupBox40.Controls.Add(Me.chkIryo13)
        Me.GroupBox40.Controls.Add(Me.chkIryo12)
        Me.GroupBox40.Controls.Add(Me.Label43)
        Me.GroupBox40.Controls.Add(Me.txtKakutan)
        Me.GroupBox40.Controls.Add(Me.chkIryo10)
        Me.GroupBox40.Controls.Add(Me.chkIryo9)
        Me.GroupBox40.Controls.Add(Me.chkIryo8)
        Me.GroupBox40.Controls.Add(Me.chkIryo7)
        Me.GroupBox40.Controls.Add(Me.chkIryo6)
        Me.GroupBox40.Controls.Add(Me.chkIryo5)
        Me.GroupBox40.Controls.Add(Me.chkIryo4)
        Me.GroupBox40.Controls.Add(Me.chkIryo3)
        Me.GroupBox40.Controls.Add(Me.chkIryo2)
        Me.GroupBox40.Controls.Add(Me.chkIryo1)
        Me.GroupBox40.Controls.Add(Me.chkIryoUmu)
        Me.GroupBox40.Location = New System.Drawing.Point(16, 522)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(1216, 72)
        Me.GroupBox40.TabIndex = 5
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "特別な医療  (現在、定期的あるいは頻回に受けている看護職員等からの診療補助行為(医師が同様の行為を診療行為とし" &
    "て行った場合を含む))"
        '
        'chkIryo11
        '
        Me.chkIryo11.AutoSize = True
        Me.chkIryo11.Location = New System.Drawing.Point(423, 45)
        Me.chkIryo11.Name = "chkIryo11"
        Me.chkIryo11.Size = New System.Drawing.Size(101, 19)
        Me.chkIryo11.TabIndex = 14
        Me.chkIryo11.Text = "間歇的導尿"
        Me.chkIryo11.UseVisualStyleBackColor = True
        '
        'chkIryo14
        '
        Me.chkIryo14.AutoSize = True
        Me.chkIryo14.Location = New System.Drawing.Point(923, 45)
        Me.chkIryo14.Name = "chkIryo14"
        Me.chkIryo14.Size = New System.Drawing.Size(293, 19)
        Me.chkIryo14.TabIndex = 17
        Me.chkIryo14.Text = "カテーテル（ｺﾝﾄﾞｰﾑｶﾃｰﾃﾙ、留置ｶﾃｰﾃﾙ等）"
        Me.chkIryo14.UseVisualStyleBackColor = True
        '
        'chkIryo13
        '
        Me.chkIryo13.AutoSize = True
        Me.chkIryo13.Location = New System.Drawing.Point(819, 45)
        Me.chkIryo13.Name = "chkIryo13"
        Me.chkIryo13.Size = New System.Drawing.Size(98, 19)
        Me.chkIryo13.TabIndex = 16
        Me.chkIryo13.Text = "褥瘡の処置"
        Me.chkIryo13.UseVisualStyleBackColor = True
        '
        'chkIryo12
        '
        Me.chkIryo12.AutoSize = True
        Me.chkIryo12.Location = New System.Drawing.Point(530, 45)
        Me.chkIryo12.Name = "chkIryo12"
        Me.chkIryo12.Size = New System.Drawing.Size(283, 19)
        Me.chkIryo12.TabIndex = 15
        Me.chkIryo12.Text = "モニター測定(血圧、心拍、酸素飽和度等）"
        Me.chkIryo12.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(355, 47)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 15)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "回／日）"
        '
        'txtKakutan
        '
        Me.txtKakutan.BackColor = System.Drawing.Color.White
        Me.txtKakutan.Location = New System.Drawing.Point(309, 43)
        Me.txtKakutan.Name = "txtKakutan"
        Me.txtKakutan.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKakutan.OutBackColor = System.Drawing.Color.White
        Me.txtKakutan.Size = New System.Drawing.Size(40, 22)
        Me.txtKakutan.TabIndex = 13
        '
        'chkIryo10
        '
        Me.chkIryo10.AutoSize = True
        Me.chkIryo10.Location = New System.Drawing.Point(156, 46)
        Me.chkIryo10.Name = "chkIryo10"
        Me.chkIryo10.Size = New System.Drawing.Size(154, 19)
        Me.chkIryo10.TabIndex = 12
        Me.chkIryo10.Text = "喀痰吸引処置（回数"
        Me.chkIryo10.UseVisualStyleBackColor = True
        '
        'chkIryo9
        '
        Me.chkIryo9.AutoSize = True
        Me.chkIryo9.Location = New System.Drawing.Point(1036, 21)
        Me.chkIryo9.Name = "chkIryo9"
        Me.chkIryo9.Size = New System.Drawing.Size(137, 19)
        Me.chkIryo9.TabIndex = 11
        Me.chkIryo9.Text = "経管栄養（胃ろう）"
        Me.chkIryo9.UseVisualStyleBackColor = True
        '
        'chkIryo8
        '
        Me.chkIryo8.AutoSize = True
        Me.chkIryo8.Location = New System.Drawing.Point(923, 21)
        Me.chkIryo8.Name = "chkIryo8"
        Me.chkIryo8.Size = New System.Drawing.Size(98, 19)
        Me.chkIryo8.TabIndex = 10
        Me.chkIryo8.Text = "疼痛の管理"
        Me.chkIryo8.UseVisualStyleBackColor = True
        '
        'chkIryo7
        '
        Me.chkIryo7.AutoSize = True
        Me.chkIryo7.Location = New System.Drawing.Point(789, 21)
        Me.chkIryo7.Name = "chkIryo7"
        Me.chkIryo7.Size = New System.Drawing.Size(128, 19)
        Me.chkIryo7.TabIndex = 9
        Me.chkIryo7.Text = "気管切開の処置"
        Me.chkIryo7.UseVisualStyleBackColor = True
        '
        'chkIryo6
        '
        Me.chkIryo6.AutoSize = True
        Me.chkIryo6.Location = New System.Drawing.Point(679, 21)
        Me.chkIryo6.Name = "chkIryo6"
        Me.chkIryo6.Size = New System.Drawing.Size(104, 19)
        Me.chkIryo6.TabIndex = 8
        Me.chkIryo6.Text = "レスピレーター"
        Me.chkIryo6.UseVisualStyleBackColor = True
        '
        'chkIryo5
        '
        Me.chkIryo5.AutoSize = True
        Me.chkIryo5.Location = New System.Drawing.Point(587, 21)
        Me.chkIryo5.Name = "chkIryo5"
        Me.chkIryo5.Size = New System.Drawing.Size(86, 19)
        Me.chkIryo5.TabIndex = 7
        Me.chkIryo5.Text = "酸素療法"
        Me.chkIryo5.UseVisualStyleBackColor = True
        '
        'chkIryo4
        '
        Me.chkIryo4.AutoSize = True
        Me.chkIryo4.Location = New System.Drawing.Point(468, 21)
        Me.chkIryo4.Name = "chkIryo4"
        Me.chkIryo4.Size = New System.Drawing.Size(113, 19)
        Me.chkIryo4.TabIndex = 6
        Me.chkIryo4.Text = "ストーマの処置"
        Me.chkIryo4.UseVisualStyleBackColor = True
        '
        'chkIryo3
        '
        Me.chkIryo3.AutoSize = True
        Me.chkIryo3.Location = New System.Drawing.Point(406, 21)
        Me.chkIryo3.Name = "chkIryo3"
        Me.chkIryo3.Size = New System.Drawing.Size(56, 19)
        Me.chkIryo3.TabIndex = 5
        Me.chkIryo3.Text = "透析"
        Me.chkIryo3.UseVisualStyleBackColor = True
        '
        'chkIryo2
        '
        Me.chkIryo2.AutoSize = True
        Me.chkIryo2.Location = New System.Drawing.Point(270, 21)
        Me.chkIryo2.Name = "chkIryo2"
        Me.chkIryo2.Size = New System.Drawing.Size(116, 19)
        Me.chkIryo2.TabIndex = 4
        Me.chkIryo2.Text = "中心静脈栄養"
        Me.chkIryo2.UseVisualStyleBackColor = True
        '
        'chkIryo1
        '
        Me.chkIryo1.AutoSize = True
        Me.chkIryo1.Location = New System.Drawing.Point(156, 21)
        Me.chkIryo1.Name = "chkIryo1"
        Me.chkIryo1.Size = New System.Drawing.Size(98, 19)
        Me.chkIryo1.TabIndex = 3
        Me.chkIryo1.Text = "点滴の管理"
        Me.chkIryo1.UseVisualStyleBackColor = True
        '
        'chkIryoUmu
        '
        Me.chkIryoUmu.AutoSize = True
        Me.chkIryoUmu.Location = New System.Drawing.Point(15, 21)
        Me.chkIryoUmu.Name = "chkIryoUmu"
        Me.chkIryoUmu.Size = New System.Drawing.Size(96, 19)
        Me.chkIryoUmu.TabIndex = 2
        Me.chkIryoUmu.Text = "医療は無い"
        Me.chkIryoUmu.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.optTenkan4)
        Me.GroupBox39.Controls.Add(Me.optTenkan3)
        Me.GroupBox39.Controls.Add(Me.optTenkan2)
        Me.GroupBox39.Controls.Add(Me.optTenkan1)
        Me.GroupBox39.Location = New System.Drawing.Point(16, 471)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(1216, 45)
        Me.GroupBox39.TabIndex = 4
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "てんかん"
        '
        'optTenkan4
        '
        Me.optTenkan4.AutoSize = True
        Me.optTenkan4.Location = New System.Drawing.Point(296, 21)
        Me.optTenkan4.Name = "optTenkan4"
        Me.optTenkan4.Size = New System.Drawing.Size(95, 19)
        Me.optTenkan4.TabIndex = 3
        Me.optTenkan4.TabStop = True
        Me.optTenkan4.Text = "年１回以上"
        Me.optTenkan4.UseVisualStyleBackColor = True
        '
        'optTenkan3
        '
        Me.optTenkan3.AutoSize = True
        Me.optTenkan3.Location = New System.Drawing.Point(181, 21)
        Me.optTenkan3.Name = "optTenkan3"
        Me.optTenkan3.Size = New System.Drawing.Size(95, 19)
        Me.optTenkan3.TabIndex = 2
        Me.optTenkan3.TabStop = True
        Me.optTenkan3.Text = "月１回以上"
        Me.optTenkan3.UseVisualStyleBackColor = True
        '
        'optTenkan2
        '
        Me.optTenkan2.AutoSize = True
        Me.optTenkan2.Location = New System.Drawing.Point(71, 21)
        Me.optTenkan2.Name = "optTenkan2"
        Me.optTenkan2.Size = New System.Drawing.Size(93, 19)
        Me.optTenkan2.TabIndex = 1
        Me.optTenkan2.TabStop = True
        Me.optTenkan2.Text = "週1回以上"
        Me.optTenkan2.UseVisualStyleBackColor = True
        '
        'optTenkan1
        '
        Me.optTenkan1.AutoSize = True
        Me.optTenkan1.Location = New System.Drawing.Point(15, 21)
        Me.optTenkan1.Name = "optTenkan1"
        Me.optTenkan1.Size = New System.Drawing.Size(40, 19)
        Me.optTenkan1.TabIndex = 0
        Me.optTenkan1.TabStop = True
        Me.optTenkan1.Text = "無"
        Me.optTenkan1.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.chkShinkei3)
        Me.GroupBox38.Controls.Add(Me.Label57)
        Me.GroupBox38.Controls.Add(Me.optSenmonka2)
        Me.GroupBox38.Controls.Add(Me.txtSenmonka)
        Me.GroupBox38.Controls.Add(Me.optSenmonka1)
        Me.GroupBox38.Controls.Add(Me.txtShinkeiOther)
        Me.GroupBox38.Controls.Add(Me.chkShinkei11)
        Me.GroupBox38.Controls.Add(Me.chkShinkei10)
        Me.GroupBox38.Controls.Add(Me.chkShinkei9)
        Me.GroupBox38.Controls.Add(Me.chkShinkei8)
        Me.GroupBox38.Controls.Add(Me.chkShinkei7)
        Me.GroupBox38.Controls.Add(Me.chkShinkei6)
        Me.GroupBox38.Controls.Add(Me.chkShinkei5)
        Me.GroupBox38.Controls.Add(Me.chkShinkei4)
        Me.GroupBox38.Controls.Add(Me.chkShinkei2)
        Me.GroupBox38.Controls.Add(Me.chkShinkei1)
        Me.GroupBox38.Controls.Add(Me.chkShinkeiUmu)
        Me.GroupBox38.Location = New System.Drawing.Point(16, 357)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(1216, 108)
        Me.GroupBox38.TabIndex = 3
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "精神・神経症状"
        '
        'chkShinkei3
        '
        Me.chkShinkei3.AutoSize = True
        Me.chkShinkei3.Location = New System.Drawing.Point(342, 21)
        Me.chkShinkei3.Name = "chkShinkei3"
        Me.chkShinkei3.Size = New System.Drawing.Size(86, 19)
        Me.chkShinkei3.TabIndex = 3
        Me.chkShinkei3.Text = "注意障害"
        Me.chkShinkei3.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(13, 77)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(273, 15)
        Me.Label57.TabIndex = 13
        Me.Label57.Text = "精神・神経症状に関する専門科受診の有無"
        '
        'optSenmonka2
        '
        Me.optSenmonka2.AutoSize = True
        Me.optSenmonka2.Location = New System.Drawing.Point(587, 75)
        Me.optSenmonka2.Name = "optSenmonka2"
        Me.optSenmonka2.Size = New System.Drawing.Size(40, 19)
        Me.optSenmonka2.TabIndex = 16
        Me.optSenmonka2.TabStop = True
        Me.optSenmonka2.Text = "無"
        Me.optSenmonka2.UseVisualStyleBackColor = True
        '
        'txtSenmonka
        '
        Me.txtSenmonka.BackColor = System.Drawing.Color.White
        Me.txtSenmonka.Location = New System.Drawing.Point(348, 74)
        Me.txtSenmonka.Name = "txtSenmonka"
        Me.txtSenmonka.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSenmonka.OutBackColor = System.Drawing.Color.White
        Me.txtSenmonka.Size = New System.Drawing.Size(233, 22)
        Me.txtSenmonka.TabIndex = 15
        '
        'optSenmonka1
        '
        Me.optSenmonka1.AutoSize = True
        Me.optSenmonka1.Location = New System.Drawing.Point(302, 75)
        Me.optSenmonka1.Name = "optSenmonka1"
        Me.optSenmonka1.Size = New System.Drawing.Size(40, 19)
        Me.optSenmonka1.TabIndex = 14
        Me.optSenmonka1.TabStop = True
        Me.optSenmonka1.Text = "有"
        Me.optSenmonka1.UseVisualStyleBackColor = True
        '
        'txtShinkeiOther
        '
        Me.txtShinkeiOther.BackColor = System.Drawing.Color.White
        Me.txtShinkeiOther.Location = New System.Drawing.Point(434, 46)
        Me.txtShinkeiOther.Name = "txtShinkeiOther"
        Me.txtShinkeiOther.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtShinkeiOther.OutBackColor = System.Drawing.Color.White
        Me.txtShinkeiOther.Size = New System.Drawing.Size(180, 22)
        Me.txtShinkeiOther.TabIndex = 12
        '
        'chkShinkei11
        '
        Me.chkShinkei11.AutoSize = True
        Me.chkShinkei11.Location = New System.Drawing.Point(370, 49)
        Me.chkShinkei11.Name = "chkShinkei11"
        Me.chkShinkei11.Size = New System.Drawing.Size(64, 19)
        Me.chkShinkei11.TabIndex = 11
        Me.chkShinkei11.Text = "その他"
        Me.chkShinkei11.UseVisualStyleBackColor = True
        '
        'chkShinkei10
        '
        Me.chkShinkei10.AutoSize = True
        Me.chkShinkei10.Location = New System.Drawing.Point(308, 49)
        Me.chkShinkei10.Name = "chkShinkei10"
        Me.chkShinkei10.Size = New System.Drawing.Size(56, 19)
        Me.chkShinkei10.TabIndex = 10
        Me.chkShinkei10.Text = "妄想"
        Me.chkShinkei10.UseVisualStyleBackColor = True
        '
        'chkShinkei9
        '
        Me.chkShinkei9.AutoSize = True
        Me.chkShinkei9.Location = New System.Drawing.Point(246, 49)
        Me.chkShinkei9.Name = "chkShinkei9"
        Me.chkShinkei9.Size = New System.Drawing.Size(56, 19)
        Me.chkShinkei9.TabIndex = 9
        Me.chkShinkei9.Text = "幻覚"
        Me.chkShinkei9.UseVisualStyleBackColor = True
        '
        'chkShinkei8
        '
        Me.chkShinkei8.AutoSize = True
        Me.chkShinkei8.Location = New System.Drawing.Point(155, 49)
        Me.chkShinkei8.Name = "chkShinkei8"
        Me.chkShinkei8.Size = New System.Drawing.Size(86, 19)
        Me.chkShinkei8.TabIndex = 8
        Me.chkShinkei8.Text = "睡眠障害"
        Me.chkShinkei8.UseVisualStyleBackColor = True
        '
        'chkShinkei7
        '
        Me.chkShinkei7.AutoSize = True
        Me.chkShinkei7.Location = New System.Drawing.Point(868, 21)
        Me.chkShinkei7.Name = "chkShinkei7"
        Me.chkShinkei7.Size = New System.Drawing.Size(268, 19)
        Me.chkShinkei7.TabIndex = 7
        Me.chkShinkei7.Text = "気分障害（抑うつ気分、軽躁／躁状態）"
        Me.chkShinkei7.UseVisualStyleBackColor = True
        '
        'chkShinkei6
        '
        Me.chkShinkei6.AutoSize = True
        Me.chkShinkei6.Location = New System.Drawing.Point(693, 21)
        Me.chkShinkei6.Name = "chkShinkei6"
        Me.chkShinkei6.Size = New System.Drawing.Size(166, 19)
        Me.chkShinkei6.TabIndex = 6
        Me.chkShinkei6.Text = "その他の認知機能障害"
        Me.chkShinkei6.UseVisualStyleBackColor = True
        '
        'chkShinkei5
        '
        Me.chkShinkei5.AutoSize = True
        Me.chkShinkei5.Location = New System.Drawing.Point(556, 21)
        Me.chkShinkei5.Name = "chkShinkei5"
        Me.chkShinkei5.Size = New System.Drawing.Size(131, 19)
        Me.chkShinkei5.TabIndex = 5
        Me.chkShinkei5.Text = "社会的行動障害"
        Me.chkShinkei5.UseVisualStyleBackColor = True
        '
        'chkShinkei4
        '
        Me.chkShinkei4.AutoSize = True
        Me.chkShinkei4.Location = New System.Drawing.Point(434, 21)
        Me.chkShinkei4.Name = "chkShinkei4"
        Me.chkShinkei4.Size = New System.Drawing.Size(116, 19)
        Me.chkShinkei4.TabIndex = 4
        Me.chkShinkei4.Text = "遂行機能障害"
        Me.chkShinkei4.UseVisualStyleBackColor = True
        '
        'chkShinkei2
        '
        Me.chkShinkei2.AutoSize = True
        Me.chkShinkei2.Location = New System.Drawing.Point(248, 21)
        Me.chkShinkei2.Name = "chkShinkei2"
        Me.chkShinkei2.Size = New System.Drawing.Size(86, 19)
        Me.chkShinkei2.TabIndex = 2
        Me.chkShinkei2.Text = "記憶障害"
        Me.chkShinkei2.UseVisualStyleBackColor = True
        '
        'chkShinkei1
        '
        Me.chkShinkei1.AutoSize = True
        Me.chkShinkei1.Location = New System.Drawing.Point(156, 21)
        Me.chkShinkei1.Name = "chkShinkei1"
        Me.chkShinkei1.Size = New System.Drawing.Size(86, 19)
        Me.chkShinkei1.TabIndex = 1
        Me.chkShinkei1.Text = "意識障害"
        Me.chkShinkei1.UseVisualStyleBackColor = True
        '
        'chkShinkeiUmu
        '
        Me.chkShinkeiUmu.AutoSize = True
        Me.chkShinkeiUmu.Location = New System.Drawing.Point(15, 21)
        Me.chkShinkeiUmu.Name = "chkShinkeiUmu"
        Me.chkShinkeiUmu.Size = New System.Drawing.Size(96, 19)
        Me.chkShinkeiUmu.TabIndex = 0
        Me.chkShinkeiUmu.Text = "症状は無い"
        Me.chkShinkeiUmu.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.cmbTekio)
        Me.GroupBox37.Controls.Add(Me.Label42)
        Me.GroupBox37.Controls.Add(Me.cmbTaijin)
        Me.GroupBox37.Controls.Add(Me.Label41)
        Me.GroupBox37.Controls.Add(Me.cmbFukuyaku)
        Me.GroupBox37.Controls.Add(Me.Label40)
        Me.GroupBox37.Controls.Add(Me.cmbKinsen)
        Me.GroupBox37.Controls.Add(Me.Label39)
        Me.GroupBox37.Controls.Add(Me.cmbHosei)
        Me.GroupBox37.Controls.Add(Me.Label38)
        Me.GroupBox37.Controls.Add(Me.cmbSeikatuRizumu)
        Me.GroupBox37.Controls.Add(Me.Label35)
        Me.GroupBox37.Controls.Add(Me.cmbSyokuji)
        Me.GroupBox37.Controls.Add(Me.Label36)
        Me.GroupBox37.Controls.Add(Me.txtSeikatuHanteiJiki)
        Me.GroupBox37.Controls.Add(Me.Label37)
        Me.GroupBox37.Location = New System.Drawing.Point(16, 122)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(1216, 229)
        Me.GroupBox37.TabIndex = 2
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "生活障害評価        判定時期は、H10/5/1  または　2010/5/1の形式で指定  （月までの印字ですので日は1日で）"
        '
        'cmbTekio
        '
        Me.cmbTekio.BackColor = System.Drawing.Color.White
        Me.cmbTekio.DropDownWidth = 2000
        Me.cmbTekio.FormattingEnabled = True
        Me.cmbTekio.Items.AddRange(New Object() {"1-周囲に恐怖や強い不安を与えたり、小さくても犯罪行為を行なったり、どこへ行くかわからないなどの行動が見" &
                    "られない。", "2-この１ヵ月に、「１」のような行動は見られなかったが、それ以前にはあった。", "3-この１ヵ月に、そのような行動が何回かあった。", "4-この１週間に、そのような行動が数回あった。", "5-そのような行動が毎日のように頻回にある。"})
        Me.cmbTekio.Location = New System.Drawing.Point(277, 200)
        Me.cmbTekio.Name = "cmbTekio"
        Me.cmbTekio.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbTekio.OutBackColor = System.Drawing.Color.White
        Me.cmbTekio.Size = New System.Drawing.Size(933, 23)
        Me.cmbTekio.TabIndex = 15
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(204, 204)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 13)
        Me.Label42.TabIndex = 14
        Me.Label42.Text = "社会的適応"
        '
        'cmbTaijin
        '
        Me.cmbTaijin.BackColor = System.Drawing.Color.White
        Me.cmbTaijin.DropDownWidth = 2000
        Me.cmbTaijin.FormattingEnabled = True
        Me.cmbTaijin.Items.AddRange(New Object() {"1-挨拶や当番などの最低限の近所づきあいが自主的に問題なくできる。近所、仕事場、社会復帰施設、病棟等で、他" &
                    "者と大きなトラブルをおこさずに行動をすることができる。必要に応じて、誰に対しても自分から話せる。同世代の友人を自分からつくり、継続してつきあうことができる。", "2-「１」が、だいたい自主的にできる。", "3-だいたいできるが、時に助言がなければ孤立的になりがちで、他人の行動に合わせられなかったり、挨拶や事務的なこと" &
                    "でも、自分から話せない。また助言がなければ、同世代の友人を自分からつくり、継続してつきあうことができず、周囲への配慮を欠いた行動をとることがある。", "4-「１」で述べたことがほとんどできず、近所や集団から孤立しがちとなる。「３」がたびたびあり、強い助言や介入などの支援を必要とする。", "5-助言・介入などの支援してもできないか、あるいはしようとせず、隣近所・集団とのつきあい・他者との協" &
                    "調性・自発性・友人等とのつきあいが全くなく孤立している。"})
        Me.cmbTaijin.Location = New System.Drawing.Point(277, 171)
        Me.cmbTaijin.Name = "cmbTaijin"
        Me.cmbTaijin.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbTaijin.OutBackColor = System.Drawing.Color.White
        Me.cmbTaijin.Size = New System.Drawing.Size(933, 23)
        Me.cmbTaijin.TabIndex = 13
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(204, 175)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(67, 15)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "対人関係"
        '
        'cmbFukuyaku
        '
        Me.cmbFukuyaku.BackColor = System.Drawing.Color.White
        Me.cmbFukuyaku.DropDownWidth = 2000
        Me.cmbFukuyaku.FormattingEnabled = True
        Me.cmbFukuyaku.Items.AddRange(New Object() {"1-薬の必要性を理解しており、適切に自分で管理している。", "2-薬の必要性は理解しているいないにかかわらず、時に飲み忘れることもあるが、助言が必要なほどではない。（週に１" &
                    "回以下）  ", "3-薬の必要性は理解しておらず、時に飲み忘れるので助言を必要とする。（週に２回以上） ", "4-飲み忘れや、飲み方を間違えたり、拒薬、大量服薬をすることがしばしばある。常時支援（場合によりデポ剤使用）、さらに、薬物血" &
                    "中濃度モニター管理を必要とする。", "5-常時支援をしても服薬しないか、できないため、ケア態勢の中で与薬を行ったり、デポ剤が中心となる。さらに、薬物血中濃度モニター" &
                    "は不可欠である。"})
        Me.cmbFukuyaku.Location = New System.Drawing.Point(277, 142)
        Me.cmbFukuyaku.Name = "cmbFukuyaku"
        Me.cmbFukuyaku.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbFukuyaku.OutBackColor = System.Drawing.Color.White
        Me.cmbFukuyaku.Size = New System.Drawing.Size(933, 23)
        Me.cmbFukuyaku.TabIndex = 11
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(204, 146)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(67, 15)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "服薬管理"
        '
        'cmbKinsen
        '
        Me.cmbKinsen.BackColor = System.Drawing.Color.White
        Me.cmbKinsen.DropDownWidth = 2000
        Me.cmbKinsen.FormattingEnabled = True
        Me.cmbKinsen.Items.AddRange(New Object() {"1-１ヵ月程度のやりくりが自分で出来る。また、大切な物を管理できる。", "2-時に月の収入を超える出費をしてしまい、必要な出費(食事等)を控えたりする。時折大切な物を失くしてしまう。", "3-１週間程度のやりくりはだいたいできるが、時に助言を必要とする。また大切な物をなくしたりする為に時として助言が必要になる。", "4-３～４日に一度手渡して相談する必要がある。大切な物の管理が一人では難しく、常時支援を必要とする。", "5-持っているお金をすぐに使ってしまう。大切な物の管理が自分では出来ない。 "})
        Me.cmbKinsen.Location = New System.Drawing.Point(277, 113)
        Me.cmbKinsen.Name = "cmbKinsen"
        Me.cmbKinsen.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbKinsen.OutBackColor = System.Drawing.Color.White
        Me.cmbKinsen.Size = New System.Drawing.Size(933, 23)
        Me.cmbKinsen.TabIndex = 9
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(204, 117)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 15)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "金銭管理"
        '
        'cmbHosei
        '
        Me.cmbHosei.BackColor = System.Drawing.Color.White
        Me.cmbHosei.DropDownWidth = 2000
        Me.cmbHosei.FormattingEnabled = True
        Me.cmbHosei.Items.AddRange(New Object() {"1-洗面、整髪、ひげ剃り、入浴、着替え等を自主的に問題なく行っている。必要に応じて（週に１回くらいは）、自主的に掃除やかたづけ" &
                    "ができる。TPO に合った服装ができる。", "2-洗面、整髪、ひげ剃り、入浴、着替え等をある程度自主的に行っている。回数は少ないが、自室の清掃やかたづけをだいたい自主的に" &
                    "おこなえる。", "3-個人衛生を保つためには、週１回程度の支援が必要である。自室の清掃やかたづけについて、週１回程度助言がなければ、ごみがたまり、部屋が乱雑に" &
                    "なる。", "4-個人衛生を保つために、常時支援とする。自室の清掃やかたづけを自主的にはせず、いつもごみがたまり、部屋が乱雑になる。", "5-常時支援をしても、個人衛生を保つことができず、自室の清掃やかたづけをしないか、できない。"})
        Me.cmbHosei.Location = New System.Drawing.Point(277, 84)
        Me.cmbHosei.Name = "cmbHosei"
        Me.cmbHosei.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbHosei.OutBackColor = System.Drawing.Color.White
        Me.cmbHosei.Size = New System.Drawing.Size(933, 23)
        Me.cmbHosei.TabIndex = 7
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(204, 88)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(37, 15)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "保清"
        '
        'cmbSeikatuRizumu
        '
        Me.cmbSeikatuRizumu.BackColor = System.Drawing.Color.White
        Me.cmbSeikatuRizumu.DropDownWidth = 2000
        Me.cmbSeikatuRizumu.FormattingEnabled = True
        Me.cmbSeikatuRizumu.Items.AddRange(New Object() {"1-一定の時刻に自分で起きることができ、自分で時間の過ごし方を考えて行動できる。", "2-時に寝過ごすことがあるが、だいたい自分なりの生活リズムが確立している。夜間の睡眠も１時間以内のばらつき程" &
                    "度である。生活リズムが週１度以内の崩れがあってもすぐに元に戻る。 ", "3-時に助言がなければ、夜更かししたり、朝寝過ごすが、週に１度を越えて生活リズムを乱すことがあっても元に戻る。夜間の睡眠は１～" &
                    "２時間程度のばらつきがある。 ", "4-就寝や起床が遅く、生活のリズムが週１回を越えて不規則に傾きがちですぐには元に戻らないため、常時支援を必要とする。", "5-臥床がちで、昼夜逆転したりする。"})
        Me.cmbSeikatuRizumu.Location = New System.Drawing.Point(277, 55)
        Me.cmbSeikatuRizumu.Name = "cmbSeikatuRizumu"
        Me.cmbSeikatuRizumu.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbSeikatuRizumu.OutBackColor = System.Drawing.Color.White
        Me.cmbSeikatuRizumu.Size = New System.Drawing.Size(933, 23)
        Me.cmbSeikatuRizumu.TabIndex = 5
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(204, 59)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 15)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "生活ﾘｽﾞﾑ"
        '
        'cmbSyokuji
        '
        Me.cmbSyokuji.BackColor = System.Drawing.Color.White
        Me.cmbSyokuji.DropDownWidth = 2000
        Me.cmbSyokuji.FormattingEnabled = True
        Me.cmbSyokuji.Items.AddRange(New Object() {"1-適当量の食事を適時にとることができる。（外食、自炊、家族・施設からの提供を問わない） ", "2-時に支援や施設等からの提供を必要とする場合があるが、「１」がだいたい自主的にできる。 ", "3-時に支援がなければ、偏食したり、過食になったり、不規則になったりする。", "4-いつも同じものばかりを食べたり、食事内容が極端に貧しかったり、いつも過食になったり、 不規則になったりする。常時支援を必要とする。 ", "5-常に食事へ目を配っておかないと不食に陥ったり、偏食、過食など問題の食行動があり、健康を害す。 "})
        Me.cmbSyokuji.Location = New System.Drawing.Point(277, 26)
        Me.cmbSyokuji.Name = "cmbSyokuji"
        Me.cmbSyokuji.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbSyokuji.OutBackColor = System.Drawing.Color.White
        Me.cmbSyokuji.Size = New System.Drawing.Size(933, 23)
        Me.cmbSyokuji.TabIndex = 3
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(204, 30)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(37, 15)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "食事"
        '
        'txtSeikatuHanteiJiki
        '
        Me.txtSeikatuHanteiJiki.BackColor = System.Drawing.Color.White
        Me.txtSeikatuHanteiJiki.Location = New System.Drawing.Point(79, 27)
        Me.txtSeikatuHanteiJiki.Name = "txtSeikatuHanteiJiki"
        Me.txtSeikatuHanteiJiki.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSeikatuHanteiJiki.OutBackColor = System.Drawing.Color.White
        Me.txtSeikatuHanteiJiki.Size = New System.Drawing.Size(109, 22)
        Me.txtSeikatuHanteiJiki.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 30)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 15)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "判定時期"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.cmbNoryokuSyogai)
        Me.GroupBox36.Controls.Add(Me.Label34)
        Me.GroupBox36.Controls.Add(Me.cmbSeishinSyojo)
        Me.GroupBox36.Controls.Add(Me.Label33)
        Me.GroupBox36.Controls.Add(Me.txtSeishinHanteiJiki)
        Me.GroupBox36.Controls.Add(Me.Label32)
        Me.GroupBox36.Location = New System.Drawing.Point(16, 55)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(1216, 61)
        Me.GroupBox36.TabIndex = 1
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "精神症状・能力障害二軸評価　　　　 判定時期は、H10/5/1  または　2010/5/1の形式で指定  （月までの印字で" &
    "すので日は1日で）"
        '
        'cmbNoryokuSyogai
        '
        Me.cmbNoryokuSyogai.BackColor = System.Drawing.Color.White
        Me.cmbNoryokuSyogai.DropDownWidth = 2000
        Me.cmbNoryokuSyogai.FormattingEnabled = True
        Me.cmbNoryokuSyogai.Items.AddRange(New Object() {"1-精神障害や知的障害を認めないか、または、精神障害、知的障害を認めるが、日常生活および社会 生活は普通に出来る。 ", "2-精神障害、知的障害を認め、日常生活または社会生活に一定の制限を受ける。", "3-精神障害、知的障害を認め、日常生活または社会生活に著しい制限を受けており、時に応じて支援を必要とする。", "4-精神障害、知的障害を認め、日常生活または社会生活に著しい制限を受けており、常時支援を要する。 ", "5-精神障害、知的障害を認め、身の回りのことはほとんど出来ない。 "})
        Me.cmbNoryokuSyogai.Location = New System.Drawing.Point(774, 33)
        Me.cmbNoryokuSyogai.Name = "cmbNoryokuSyogai"
        Me.cmbNoryokuSyogai.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbNoryokuSyogai.OutBackColor = System.Drawing.Color.White
        Me.cmbNoryokuSyogai.Size = New System.Drawing.Size(436, 23)
        Me.cmbNoryokuSyogai.TabIndex = 5
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(701, 37)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 15)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "能力障害"
        '
        'cmbSeishinSyojo
        '
        Me.cmbSeishinSyojo.BackColor = System.Drawing.Color.White
        Me.cmbSeishinSyojo.DropDownWidth = 2000
        Me.cmbSeishinSyojo.FormattingEnabled = True
        Me.cmbSeishinSyojo.Items.AddRange(New Object() {"1-症状がまったくないか、あるいはいくつかの軽い症状が認められるが日常の生活の中ではほとんど目立たない程度であ" &
                    "る。", "2-精神症状は認められるが、安定化している。意思の伝達や現実検討も可能であり、院内や施設等の保護的環境ではリハビリ活動等に参加し、身辺も自立している" &
                    "。通常の対人関係は保っている。", "3-精神症状、人格水準の低下、認知症などにより意思の伝達や現実検討にいくらかの欠陥がみられるが、概ね安定しつつあるか、または固定化されている。逸脱行" &
                    "動は認められない。または軽度から中等度の残遺症状がある。対人関係で困難を感じることがある。", "4-精神症状、人格水準の低下、認知症などにより意思の伝達か判断に欠陥がある。行動は幻覚や妄想に相当影響されているが逸脱行動は認められない。あるい" &
                    "は中等度から重度の残遺症状（欠陥状態、無関心、無為、自閉など）、慢性の幻覚妄想などの精神症状が遷延している。または中等度のうつ状態、そう状態を含む。 ", "5-精神症状、人格水準の低下、認知症などにより意思の伝達に粗大な欠陥（ひどい滅裂や無言症）がある。時に逸脱行動が見られることがある。また" &
                    "は最低限の身辺の清潔維持が時に不可能であり、常に注意や見守りを必要とする。または重度のうつ状態、そう状態を含む。 ", "6-活発な精神症状、人格水準の著しい低下、重度の認知症などにより著しい逸脱行動（自殺企図、暴力行為など）が認められ、または最低限の身" &
                    "辺の清潔維持が持続的に不可能であり、常時厳重な注意や見守りを要する。または重大な自傷他害行為が予測され、厳重かつ持続的な注意を要する。しばしば隔離な" &
                    "ども必要となる。"})
        Me.cmbSeishinSyojo.Location = New System.Drawing.Point(277, 32)
        Me.cmbSeishinSyojo.Name = "cmbSeishinSyojo"
        Me.cmbSeishinSyojo.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.cmbSeishinSyojo.OutBackColor = System.Drawing.Color.White
        Me.cmbSeishinSyojo.Size = New System.Drawing.Size(418, 23)
        Me.cmbSeishinSyojo.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(204, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 15)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "精神症状"
        '
        'txtSeishinHanteiJiki
        '
        Me.txtSeishinHanteiJiki.BackColor = System.Drawing.Color.White
        Me.txtSeishinHanteiJiki.Location = New System.Drawing.Point(79, 33)
        Me.txtSeishinHanteiJiki.Name = "txtSeishinHanteiJiki"
        Me.txtSeishinHanteiJiki.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtSeishinHanteiJiki.OutBackColor = System.Drawing.Color.White
        Me.txtSeishinHanteiJiki.Size = New System.Drawing.Size(109, 22)
        Me.txtSeishinHanteiJiki.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(67, 15)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "判定時期"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.txtKodoOther)
        Me.GroupBox35.Controls.Add(Me.chkKodo11)
        Me.GroupBox35.Controls.Add(Me.chkKodo10)
        Me.GroupBox35.Controls.Add(Me.chkKodo9)
        Me.GroupBox35.Controls.Add(Me.chkKodo8)
        Me.GroupBox35.Controls.Add(Me.chkKodo7)
        Me.GroupBox35.Controls.Add(Me.chkKodo6)
        Me.GroupBox35.Controls.Add(Me.chkKodo5)
        Me.GroupBox35.Controls.Add(Me.chkKodo4)
        Me.GroupBox35.Controls.Add(Me.chkKodo3)
        Me.GroupBox35.Controls.Add(Me.chkKodo2)
        Me.GroupBox35.Controls.Add(Me.chkKodo1)
        Me.GroupBox35.Controls.Add(Me.chkKodoUmu)
        Me.GroupBox35.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(1216, 43)
        Me.GroupBox35.TabIndex = 0
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "行動上の障害"
        '
        'txtKodoOther
        '
        Me.txtKodoOther.BackColor = System.Drawing.Color.White
        Me.txtKodoOther.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKodoOther.Location = New System.Drawing.Point(1071, 15)
        Me.txtKodoOther.Name = "txtKodoOther"
        Me.txtKodoOther.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKodoOther.OutBackColor = System.Drawing.Color.White
        Me.txtKodoOther.Size = New System.Drawing.Size(139, 22)
        Me.txtKodoOther.TabIndex = 12
        '
        'chkKodo11
        '
        Me.chkKodo11.AutoSize = True
        Me.chkKodo11.Location = New System.Drawing.Point(1010, 18)
        Me.chkKodo11.Name = "chkKodo11"
        Me.chkKodo11.Size = New System.Drawing.Size(64, 19)
        Me.chkKodo11.TabIndex = 11
        Me.chkKodo11.Text = "その他"
        Me.chkKodo11.UseVisualStyleBackColor = True
        '
        'chkKodo10
        '
        Me.chkKodo10.AutoSize = True
        Me.chkKodo10.Location = New System.Drawing.Point(888, 18)
        Me.chkKodo10.Name = "chkKodo10"
        Me.chkKodo10.Size = New System.Drawing.Size(116, 19)
        Me.chkKodo10.TabIndex = 10
        Me.chkKodo10.Text = "性的逸脱行動"
        Me.chkKodo10.UseVisualStyleBackColor = True
        '
        'chkKodo9
        '
        Me.chkKodo9.AutoSize = True
        Me.chkKodo9.Location = New System.Drawing.Point(826, 18)
        Me.chkKodo9.Name = "chkKodo9"
        Me.chkKodo9.Size = New System.Drawing.Size(56, 19)
        Me.chkKodo9.TabIndex = 9
        Me.chkKodo9.Text = "異食"
        Me.chkKodo9.UseVisualStyleBackColor = True
        '
        'chkKodo8
        '
        Me.chkKodo8.AutoSize = True
        Me.chkKodo8.Location = New System.Drawing.Point(734, 18)
        Me.chkKodo8.Name = "chkKodo8"
        Me.chkKodo8.Size = New System.Drawing.Size(86, 19)
        Me.chkKodo8.TabIndex = 8
        Me.chkKodo8.Text = "不潔行為"
        Me.chkKodo8.UseVisualStyleBackColor = True
        '
        'chkKodo7
        '
        Me.chkKodo7.AutoSize = True
        Me.chkKodo7.Location = New System.Drawing.Point(612, 18)
        Me.chkKodo7.Name = "chkKodo7"
        Me.chkKodo7.Size = New System.Drawing.Size(116, 19)
        Me.chkKodo7.TabIndex = 7
        Me.chkKodo7.Text = "危険認識困難"
        Me.chkKodo7.UseVisualStyleBackColor = True
        '
        'chkKodo6
        '
        Me.chkKodo6.AutoSize = True
        Me.chkKodo6.Location = New System.Drawing.Point(550, 18)
        Me.chkKodo6.Name = "chkKodo6"
        Me.chkKodo6.Size = New System.Drawing.Size(56, 19)
        Me.chkKodo6.TabIndex = 6
        Me.chkKodo6.Text = "徘徊"
        Me.chkKodo6.UseVisualStyleBackColor = True
        '
        'chkKodo5
        '
        Me.chkKodo5.AutoSize = True
        Me.chkKodo5.Location = New System.Drawing.Point(434, 18)
        Me.chkKodo5.Name = "chkKodo5"
        Me.chkKodo5.Size = New System.Drawing.Size(110, 19)
        Me.chkKodo5.TabIndex = 5
        Me.chkKodo5.Text = "支援への抵抗"
        Me.chkKodo5.UseVisualStyleBackColor = True
        '
        'chkKodo4
        '
        Me.chkKodo4.AutoSize = True
        Me.chkKodo4.Location = New System.Drawing.Point(372, 18)
        Me.chkKodo4.Name = "chkKodo4"
        Me.chkKodo4.Size = New System.Drawing.Size(56, 19)
        Me.chkKodo4.TabIndex = 4
        Me.chkKodo4.Text = "他害"
        Me.chkKodo4.UseVisualStyleBackColor = True
        '
        'chkKodo3
        '
        Me.chkKodo3.AutoSize = True
        Me.chkKodo3.Location = New System.Drawing.Point(310, 18)
        Me.chkKodo3.Name = "chkKodo3"
        Me.chkKodo3.Size = New System.Drawing.Size(56, 19)
        Me.chkKodo3.TabIndex = 3
        Me.chkKodo3.Text = "自傷"
        Me.chkKodo3.UseVisualStyleBackColor = True
        '
        'chkKodo2
        '
        Me.chkKodo2.AutoSize = True
        Me.chkKodo2.Location = New System.Drawing.Point(248, 18)
        Me.chkKodo2.Name = "chkKodo2"
        Me.chkKodo2.Size = New System.Drawing.Size(56, 19)
        Me.chkKodo2.TabIndex = 2
        Me.chkKodo2.Text = "暴言"
        Me.chkKodo2.UseVisualStyleBackColor = True
        '
        'chkKodo1
        '
        Me.chkKodo1.AutoSize = True
        Me.chkKodo1.Location = New System.Drawing.Point(156, 18)
        Me.chkKodo1.Name = "chkKodo1"
        Me.chkKodo1.Size = New System.Drawing.Size(86, 19)
        Me.chkKodo1.TabIndex = 1
        Me.chkKodo1.Text = "昼夜逆転"
        Me.chkKodo1.UseVisualStyleBackColor = True
        '
        'chkKodoUmu
        '
        Me.chkKodoUmu.AutoSize = True
        Me.chkKodoUmu.Location = New System.Drawing.Point(15, 18)
        Me.chkKodoUmu.Name = "chkKodoUmu"
        Me.chkKodoUmu.Size = New System.Drawing.Size(96, 19)
        Me.chkKodoUmu.TabIndex = 0
        Me.chkKodoUmu.Text = "症状は無い"
        Me.chkKodoUmu.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GroupBox42)
        Me.TabPage4.Controls.Add(Me.GroupBox41)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1244, 597)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "～その他特記すべき事項"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.txtTokki)
        Me.GroupBox42.Location = New System.Drawing.Point(16, 317)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(1213, 246)
        Me.GroupBox42.TabIndex = 1
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "その他特記すべき事項"
        '
        'txtTokki
        '
        Me.txtTokki.BackColor = System.Drawing.Color.White
        Me.txtTokki.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtTokki.Location = New System.Drawing.Point(9, 21)
        Me.txtTokki.Multiline = True
        Me.txtTokki.Name = "txtTokki"
        Me.txtTokki.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtTokki.OutBackColor = System.Drawing.Color.White
        Me.txtTokki.Size = New System.Drawing.Size(1173, 209)
        Me.txtTokki.TabIndex = 35
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.optKansen3)
        Me.GroupBox41.Controls.Add(Me.optKansen2)
        Me.GroupBox41.Controls.Add(Me.Label54)
        Me.GroupBox41.Controls.Add(Me.txtKansen)
        Me.GroupBox41.Controls.Add(Me.optKansen1)
        Me.GroupBox41.Controls.Add(Me.Label53)
        Me.GroupBox41.Controls.Add(Me.txtServiceOther2)
        Me.GroupBox41.Controls.Add(Me.Label52)
        Me.GroupBox41.Controls.Add(Me.txtServiceSeishin)
        Me.GroupBox41.Controls.Add(Me.Label51)
        Me.GroupBox41.Controls.Add(Me.txtServiceKodo)
        Me.GroupBox41.Controls.Add(Me.Label50)
        Me.GroupBox41.Controls.Add(Me.txtServiceIdo)
        Me.GroupBox41.Controls.Add(Me.Label49)
        Me.GroupBox41.Controls.Add(Me.txtServiceSessyoku)
        Me.GroupBox41.Controls.Add(Me.Label48)
        Me.GroupBox41.Controls.Add(Me.txtServiceEnge)
        Me.GroupBox41.Controls.Add(Me.Label47)
        Me.GroupBox41.Controls.Add(Me.txtServiceKetuatu)
        Me.GroupBox41.Controls.Add(Me.Label46)
        Me.GroupBox41.Controls.Add(Me.Label45)
        Me.GroupBox41.Controls.Add(Me.txtServiceTaisyo)
        Me.GroupBox41.Controls.Add(Me.Label44)
        Me.GroupBox41.Controls.Add(Me.txtServiceOther)
        Me.GroupBox41.Controls.Add(Me.chkService14)
        Me.GroupBox41.Controls.Add(Me.chkService13)
        Me.GroupBox41.Controls.Add(Me.chkService12)
        Me.GroupBox41.Controls.Add(Me.chkService11)
        Me.GroupBox41.Controls.Add(Me.chkService10)
        Me.GroupBox41.Controls.Add(Me.chkService9)
        Me.GroupBox41.Controls.Add(Me.chkService8)
        Me.GroupBox41.Controls.Add(Me.chkService7)
        Me.GroupBox41.Controls.Add(Me.chkService6)
        Me.GroupBox41.Controls.Add(Me.chkService5)
        Me.GroupBox41.Controls.Add(Me.chkService4)
        Me.GroupBox41.Controls.Add(Me.chkService3)
        Me.GroupBox41.Controls.Add(Me.chkService2)
        Me.GroupBox41.Controls.Add(Me.chkService1)
        Me.GroupBox41.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(1213, 305)
        Me.GroupBox41.TabIndex = 0
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "サービス利用に関する意見"
        '
        'optKansen3
        '
        Me.optKansen3.AutoSize = True
        Me.optKansen3.Location = New System.Drawing.Point(638, 276)
        Me.optKansen3.Name = "optKansen3"
        Me.optKansen3.Size = New System.Drawing.Size(55, 19)
        Me.optKansen3.TabIndex = 37
        Me.optKansen3.TabStop = True
        Me.optKansen3.Text = "不明"
        Me.optKansen3.UseVisualStyleBackColor = True
        '
        'optKansen2
        '
        Me.optKansen2.AutoSize = True
        Me.optKansen2.Location = New System.Drawing.Point(577, 276)
        Me.optKansen2.Name = "optKansen2"
        Me.optKansen2.Size = New System.Drawing.Size(40, 19)
        Me.optKansen2.TabIndex = 36
        Me.optKansen2.TabStop = True
        Me.optKansen2.Text = "無"
        Me.optKansen2.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(538, 276)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(15, 15)
        Me.Label54.TabIndex = 35
        Me.Label54.Text = "）"
        '
        'txtKansen
        '
        Me.txtKansen.BackColor = System.Drawing.Color.White
        Me.txtKansen.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtKansen.Location = New System.Drawing.Point(183, 273)
        Me.txtKansen.Name = "txtKansen"
        Me.txtKansen.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtKansen.OutBackColor = System.Drawing.Color.White
        Me.txtKansen.Size = New System.Drawing.Size(349, 22)
        Me.txtKansen.TabIndex = 34
        '
        'optKansen1
        '
        Me.optKansen1.AutoSize = True
        Me.optKansen1.Location = New System.Drawing.Point(127, 276)
        Me.optKansen1.Name = "optKansen1"
        Me.optKansen1.Size = New System.Drawing.Size(58, 19)
        Me.optKansen1.TabIndex = 33
        Me.optKansen1.TabStop = True
        Me.optKansen1.Text = "有　（"
        Me.optKansen1.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 276)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(94, 15)
        Me.Label53.TabIndex = 32
        Me.Label53.Text = "感染症の有無"
        '
        'txtServiceOther2
        '
        Me.txtServiceOther2.BackColor = System.Drawing.Color.White
        Me.txtServiceOther2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceOther2.Location = New System.Drawing.Point(127, 242)
        Me.txtServiceOther2.Name = "txtServiceOther2"
        Me.txtServiceOther2.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceOther2.OutBackColor = System.Drawing.Color.White
        Me.txtServiceOther2.Size = New System.Drawing.Size(1055, 22)
        Me.txtServiceOther2.TabIndex = 31
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 245)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 15)
        Me.Label52.TabIndex = 30
        Me.Label52.Text = "その他"
        '
        'txtServiceSeishin
        '
        Me.txtServiceSeishin.BackColor = System.Drawing.Color.White
        Me.txtServiceSeishin.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceSeishin.Location = New System.Drawing.Point(127, 214)
        Me.txtServiceSeishin.Name = "txtServiceSeishin"
        Me.txtServiceSeishin.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceSeishin.OutBackColor = System.Drawing.Color.White
        Me.txtServiceSeishin.Size = New System.Drawing.Size(1055, 22)
        Me.txtServiceSeishin.TabIndex = 29
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 217)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(115, 15)
        Me.Label51.TabIndex = 28
        Me.Label51.Text = "精神症状について"
        '
        'txtServiceKodo
        '
        Me.txtServiceKodo.BackColor = System.Drawing.Color.White
        Me.txtServiceKodo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceKodo.Location = New System.Drawing.Point(127, 186)
        Me.txtServiceKodo.Name = "txtServiceKodo"
        Me.txtServiceKodo.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceKodo.OutBackColor = System.Drawing.Color.White
        Me.txtServiceKodo.Size = New System.Drawing.Size(1055, 22)
        Me.txtServiceKodo.TabIndex = 27
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 189)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(115, 15)
        Me.Label50.TabIndex = 26
        Me.Label50.Text = "行動障害について"
        '
        'txtServiceIdo
        '
        Me.txtServiceIdo.BackColor = System.Drawing.Color.White
        Me.txtServiceIdo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceIdo.Location = New System.Drawing.Point(127, 158)
        Me.txtServiceIdo.Name = "txtServiceIdo"
        Me.txtServiceIdo.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceIdo.OutBackColor = System.Drawing.Color.White
        Me.txtServiceIdo.Size = New System.Drawing.Size(1055, 22)
        Me.txtServiceIdo.TabIndex = 25
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 161)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(85, 15)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "移動について"
        '
        'txtServiceSessyoku
        '
        Me.txtServiceSessyoku.BackColor = System.Drawing.Color.White
        Me.txtServiceSessyoku.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceSessyoku.Location = New System.Drawing.Point(127, 130)
        Me.txtServiceSessyoku.Name = "txtServiceSessyoku"
        Me.txtServiceSessyoku.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceSessyoku.OutBackColor = System.Drawing.Color.White
        Me.txtServiceSessyoku.Size = New System.Drawing.Size(1055, 22)
        Me.txtServiceSessyoku.TabIndex = 23
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 133)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(85, 15)
        Me.Label48.TabIndex = 22
        Me.Label48.Text = "摂食について"
        '
        'txtServiceEnge
        '
        Me.txtServiceEnge.BackColor = System.Drawing.Color.White
        Me.txtServiceEnge.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceEnge.Location = New System.Drawing.Point(127, 102)
        Me.txtServiceEnge.Name = "txtServiceEnge"
        Me.txtServiceEnge.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceEnge.OutBackColor = System.Drawing.Color.White
        Me.txtServiceEnge.Size = New System.Drawing.Size(1055, 22)
        Me.txtServiceEnge.TabIndex = 21
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(6, 105)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(85, 15)
        Me.Label47.TabIndex = 20
        Me.Label47.Text = "嚥下について"
        '
        'txtServiceKetuatu
        '
        Me.txtServiceKetuatu.BackColor = System.Drawing.Color.White
        Me.txtServiceKetuatu.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceKetuatu.Location = New System.Drawing.Point(127, 74)
        Me.txtServiceKetuatu.Name = "txtServiceKetuatu"
        Me.txtServiceKetuatu.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceKetuatu.OutBackColor = System.Drawing.Color.White
        Me.txtServiceKetuatu.Size = New System.Drawing.Size(1055, 22)
        Me.txtServiceKetuatu.TabIndex = 19
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 77)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(85, 15)
        Me.Label46.TabIndex = 18
        Me.Label46.Text = "血圧について"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(1188, 47)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(15, 15)
        Me.Label45.TabIndex = 17
        Me.Label45.Text = "）"
        '
        'txtServiceTaisyo
        '
        Me.txtServiceTaisyo.BackColor = System.Drawing.Color.White
        Me.txtServiceTaisyo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceTaisyo.Location = New System.Drawing.Point(443, 44)
        Me.txtServiceTaisyo.Name = "txtServiceTaisyo"
        Me.txtServiceTaisyo.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceTaisyo.OutBackColor = System.Drawing.Color.White
        Me.txtServiceTaisyo.Size = New System.Drawing.Size(739, 22)
        Me.txtServiceTaisyo.TabIndex = 16
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(309, 47)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(128, 15)
        Me.Label44.TabIndex = 15
        Me.Label44.Text = "）　　→対処方針　（"
        '
        'txtServiceOther
        '
        Me.txtServiceOther.BackColor = System.Drawing.Color.White
        Me.txtServiceOther.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtServiceOther.Location = New System.Drawing.Point(83, 44)
        Me.txtServiceOther.Name = "txtServiceOther"
        Me.txtServiceOther.OnBackColor = System.Drawing.Color.LemonChiffon
        Me.txtServiceOther.OutBackColor = System.Drawing.Color.White
        Me.txtServiceOther.Size = New System.Drawing.Size(218, 22)
        Me.txtServiceOther.TabIndex = 14
        '
        'chkService14
        '
        Me.chkService14.AutoSize = True
        Me.chkService14.Location = New System.Drawing.Point(6, 46)
        Me.chkService14.Name = "chkService14"
        Me.chkService14.Size = New System.Drawing.Size(79, 19)
        Me.chkService14.TabIndex = 13
        Me.chkService14.Text = "その他　("
        Me.chkService14.UseVisualStyleBackColor = True
        '
        'chkService13
        '
        Me.chkService13.AutoSize = True
        Me.chkService13.Location = New System.Drawing.Point(1072, 21)
        Me.chkService13.Name = "chkService13"
        Me.chkService13.Size = New System.Drawing.Size(105, 19)
        Me.chkService13.TabIndex = 12
        Me.chkService13.Text = "けいれん発作"
        Me.chkService13.UseVisualStyleBackColor = True
        '
        'chkService12
        '
        Me.chkService12.AutoSize = True
        Me.chkService12.Location = New System.Drawing.Point(938, 21)
        Me.chkService12.Name = "chkService12"
        Me.chkService12.Size = New System.Drawing.Size(128, 19)
        Me.chkService12.TabIndex = 11
        Me.chkService12.Text = "精神症状の増悪"
        Me.chkService12.UseVisualStyleBackColor = True
        '
        'chkService11
        '
        Me.chkService11.AutoSize = True
        Me.chkService11.Location = New System.Drawing.Point(846, 21)
        Me.chkService11.Name = "chkService11"
        Me.chkService11.Size = New System.Drawing.Size(86, 19)
        Me.chkService11.TabIndex = 10
        Me.chkService11.Text = "行動障害"
        Me.chkService11.UseVisualStyleBackColor = True
        '
        'chkService10
        '
        Me.chkService10.AutoSize = True
        Me.chkService10.Location = New System.Drawing.Point(784, 21)
        Me.chkService10.Name = "chkService10"
        Me.chkService10.Size = New System.Drawing.Size(56, 19)
        Me.chkService10.TabIndex = 9
        Me.chkService10.Text = "脱水"
        Me.chkService10.UseVisualStyleBackColor = True
        '
        'chkService9
        '
        Me.chkService9.AutoSize = True
        Me.chkService9.Location = New System.Drawing.Point(722, 21)
        Me.chkService9.Name = "chkService9"
        Me.chkService9.Size = New System.Drawing.Size(56, 19)
        Me.chkService9.TabIndex = 8
        Me.chkService9.Text = "疼痛"
        Me.chkService9.UseVisualStyleBackColor = True
        '
        'chkService8
        '
        Me.chkService8.AutoSize = True
        Me.chkService8.Location = New System.Drawing.Point(588, 21)
        Me.chkService8.Name = "chkService8"
        Me.chkService8.Size = New System.Drawing.Size(128, 19)
        Me.chkService8.TabIndex = 7
        Me.chkService8.Text = "心肺機能の低下"
        Me.chkService8.UseVisualStyleBackColor = True
        '
        'chkService7
        '
        Me.chkService7.AutoSize = True
        Me.chkService7.Location = New System.Drawing.Point(496, 21)
        Me.chkService7.Name = "chkService7"
        Me.chkService7.Size = New System.Drawing.Size(86, 19)
        Me.chkService7.TabIndex = 6
        Me.chkService7.Text = "易感染性"
        Me.chkService7.UseVisualStyleBackColor = True
        '
        'chkService6
        '
        Me.chkService6.AutoSize = True
        Me.chkService6.Location = New System.Drawing.Point(419, 21)
        Me.chkService6.Name = "chkService6"
        Me.chkService6.Size = New System.Drawing.Size(71, 19)
        Me.chkService6.TabIndex = 5
        Me.chkService6.Text = "腸閉塞"
        Me.chkService6.UseVisualStyleBackColor = True
        '
        'chkService5
        '
        Me.chkService5.AutoSize = True
        Me.chkService5.Location = New System.Drawing.Point(312, 21)
        Me.chkService5.Name = "chkService5"
        Me.chkService5.Size = New System.Drawing.Size(101, 19)
        Me.chkService5.TabIndex = 4
        Me.chkService5.Text = "嚥下性肺炎"
        Me.chkService5.UseVisualStyleBackColor = True
        '
        'chkService4
        '
        Me.chkService4.AutoSize = True
        Me.chkService4.Location = New System.Drawing.Point(245, 21)
        Me.chkService4.Name = "chkService4"
        Me.chkService4.Size = New System.Drawing.Size(56, 19)
        Me.chkService4.TabIndex = 3
        Me.chkService4.Text = "褥瘡"
        Me.chkService4.UseVisualStyleBackColor = True
        '
        'chkService3
        '
        Me.chkService3.AutoSize = True
        Me.chkService3.Location = New System.Drawing.Point(183, 21)
        Me.chkService3.Name = "chkService3"
        Me.chkService3.Size = New System.Drawing.Size(56, 19)
        Me.chkService3.TabIndex = 2
        Me.chkService3.Text = "徘徊"
        Me.chkService3.UseVisualStyleBackColor = True
        '
        'chkService2
        '
        Me.chkService2.AutoSize = True
        Me.chkService2.Location = New System.Drawing.Point(83, 21)
        Me.chkService2.Name = "chkService2"
        Me.chkService2.Size = New System.Drawing.Size(94, 19)
        Me.chkService2.TabIndex = 1
        Me.chkService2.Text = "転倒・骨折"
        Me.chkService2.UseVisualStyleBackColor = True
        '
        'chkService1
        '
        Me.chkService1.AutoSize = True
        Me.chkService1.Location = New System.Drawing.Point(6, 21)
        Me.chkService1.Name = "chkService1"
        Me.chkService1.Size = New System.Drawing.Size(71, 19)
        Me.chkService1.TabIndex = 0
        Me.chkService1.Text = "尿失禁"
        Me.chkService1.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(1012, 17)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(119, 40)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(1138, 17)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(119, 40)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "保存(&S)"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'frmInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 694)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInput"
        Me.Text = "データ入力"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
