Partial Public Class frmGenzaiEdit
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。
    '''コード エディタを使用してこのメソッドのコンテンツを変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGenzaiEdit))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.btnMan = New System.Windows.Forms.Button
        Me.btnKazoe = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.chkKoumoku3 = New System.Windows.Forms.CheckBox
        Me.chkKoumoku2 = New System.Windows.Forms.CheckBox
        Me.chkKoumoku1 = New System.Windows.Forms.CheckBox
        Me.Koumoku3 = New System.Windows.Forms.Label
        Me.Koumoku2 = New System.Windows.Forms.Label
        Me.Koumoku1 = New System.Windows.Forms.Label
        Me.Koumoku5 = New System.Windows.Forms.Label
        Me.Koumoku6 = New System.Windows.Forms.Label
        Me.Koumoku4 = New System.Windows.Forms.Label
        Me.Koumoku9 = New System.Windows.Forms.Label
        Me.Koumoku7 = New System.Windows.Forms.Label
        Me.Koumoku8 = New System.Windows.Forms.Label
        Me.chkKoumoku6 = New System.Windows.Forms.CheckBox
        Me.chkKoumoku5 = New System.Windows.Forms.CheckBox
        Me.chkKoumoku4 = New System.Windows.Forms.CheckBox
        Me.chkKoumoku9 = New System.Windows.Forms.CheckBox
        Me.chkKoumoku8 = New System.Windows.Forms.CheckBox
        Me.chkKoumoku7 = New System.Windows.Forms.CheckBox
        Me.txtDankaNo = New System.Windows.Forms.TextBox
        Me.lblDankaNo = New System.Windows.Forms.Label
        Me.txtEto = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnBikou2 = New System.Windows.Forms.Button
        Me.btnBikou1 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblSetainushiName = New System.Windows.Forms.Label
        Me.btnYakushoku2 = New System.Windows.Forms.Button
        Me.btnYakushoku1 = New System.Windows.Forms.Button
        Me.txtSetainushi = New System.Windows.Forms.TextBox
        Me.txtHholderName = New System.Windows.Forms.TextBox
        Me.txtFamilyName = New System.Windows.Forms.TextBox
        Me.txtSeizenKaimyouKana = New System.Windows.Forms.TextBox
        Me.CheckKana = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblSectionCD = New System.Windows.Forms.Label
        Me.txtHouseNo = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.Label
        Me.btnSelectHuman = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtZokugara = New System.Windows.Forms.TextBox
        Me.lstZokugara = New System.Windows.Forms.ListBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtNenrei = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtSeizenKaimyou = New System.Windows.Forms.TextBox
        Me.lblHoumyou = New System.Windows.Forms.Label
        Me.btnBuddhist = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtYakushoku2 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtYakushoku1 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Bikou2 = New System.Windows.Forms.Label
        Me.Bikou1 = New System.Windows.Forms.Label
        Me.txtBikou1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbJapanYear = New System.Windows.Forms.ComboBox
        Me.txtBDay = New System.Windows.Forms.TextBox
        Me.txtBMonth = New System.Windows.Forms.TextBox
        Me.btnEnd = New System.Windows.Forms.Button
        Me.btnRegister = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnNextRegister = New System.Windows.Forms.Button
        Me.btnAddressCode = New System.Windows.Forms.Button
        Me.btnPostalCode = New System.Windows.Forms.Button
        Me.txtBYear = New System.Windows.Forms.TextBox
        Me.txtSectionName = New System.Windows.Forms.TextBox
        Me.txtTelephone = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.txtPostalCode = New System.Windows.Forms.TextBox
        Me.cmbSeibetsu = New System.Windows.Forms.ComboBox
        Me.txtNameKana = New System.Windows.Forms.TextBox
        Me.txtFamilyNameKana = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtBikou2 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton0 = New System.Windows.Forms.RadioButton
        Me.btnSetaiEdit = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.btnMan)
        Me.Panel1.Controls.Add(Me.btnKazoe)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.txtDankaNo)
        Me.Panel1.Controls.Add(Me.lblDankaNo)
        Me.Panel1.Controls.Add(Me.txtEto)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.btnBikou2)
        Me.Panel1.Controls.Add(Me.btnBikou1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.lblSetainushiName)
        Me.Panel1.Controls.Add(Me.btnYakushoku2)
        Me.Panel1.Controls.Add(Me.btnYakushoku1)
        Me.Panel1.Controls.Add(Me.txtSetainushi)
        Me.Panel1.Controls.Add(Me.txtHholderName)
        Me.Panel1.Controls.Add(Me.txtFamilyName)
        Me.Panel1.Controls.Add(Me.txtSeizenKaimyouKana)
        Me.Panel1.Controls.Add(Me.CheckKana)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblSectionCD)
        Me.Panel1.Controls.Add(Me.txtHouseNo)
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.btnSelectHuman)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.txtZokugara)
        Me.Panel1.Controls.Add(Me.lstZokugara)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.txtNenrei)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtSeizenKaimyou)
        Me.Panel1.Controls.Add(Me.lblHoumyou)
        Me.Panel1.Controls.Add(Me.btnBuddhist)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.txtYakushoku2)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.txtYakushoku1)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Bikou2)
        Me.Panel1.Controls.Add(Me.Bikou1)
        Me.Panel1.Controls.Add(Me.txtBikou1)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbJapanYear)
        Me.Panel1.Controls.Add(Me.txtBDay)
        Me.Panel1.Controls.Add(Me.txtBMonth)
        Me.Panel1.Controls.Add(Me.btnEnd)
        Me.Panel1.Controls.Add(Me.btnRegister)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.btnNextRegister)
        Me.Panel1.Controls.Add(Me.btnAddressCode)
        Me.Panel1.Controls.Add(Me.btnPostalCode)
        Me.Panel1.Controls.Add(Me.txtBYear)
        Me.Panel1.Controls.Add(Me.txtSectionName)
        Me.Panel1.Controls.Add(Me.txtTelephone)
        Me.Panel1.Controls.Add(Me.txtAddress2)
        Me.Panel1.Controls.Add(Me.txtAddress1)
        Me.Panel1.Controls.Add(Me.txtPostalCode)
        Me.Panel1.Controls.Add(Me.cmbSeibetsu)
        Me.Panel1.Controls.Add(Me.txtNameKana)
        Me.Panel1.Controls.Add(Me.txtFamilyNameKana)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.btnSetaiEdit)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.txtBikou2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 717)
        Me.Panel1.TabIndex = 66
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(376, 352)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(176, 32)
        Me.Label50.TabIndex = 135
        Me.Label50.Text = "生まれた年がわかっていたら入力して←のボタンをクリックしてください。"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMan
        '
        Me.btnMan.Location = New System.Drawing.Point(296, 360)
        Me.btnMan.Name = "btnMan"
        Me.btnMan.Size = New System.Drawing.Size(80, 24)
        Me.btnMan.TabIndex = 131
        Me.btnMan.Text = "満年齢計算"
        '
        'btnKazoe
        '
        Me.btnKazoe.Location = New System.Drawing.Point(216, 360)
        Me.btnKazoe.Name = "btnKazoe"
        Me.btnKazoe.Size = New System.Drawing.Size(80, 24)
        Me.btnKazoe.TabIndex = 130
        Me.btnKazoe.Text = "数え年計算"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku3)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku2)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku1)
        Me.GroupBox5.Controls.Add(Me.Koumoku3)
        Me.GroupBox5.Controls.Add(Me.Koumoku2)
        Me.GroupBox5.Controls.Add(Me.Koumoku1)
        Me.GroupBox5.Controls.Add(Me.Koumoku5)
        Me.GroupBox5.Controls.Add(Me.Koumoku6)
        Me.GroupBox5.Controls.Add(Me.Koumoku4)
        Me.GroupBox5.Controls.Add(Me.Koumoku9)
        Me.GroupBox5.Controls.Add(Me.Koumoku7)
        Me.GroupBox5.Controls.Add(Me.Koumoku8)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku6)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku5)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku4)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku9)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku8)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku7)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(552, 104)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(208, 280)
        Me.GroupBox5.TabIndex = 129
        Me.GroupBox5.TabStop = False
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(16, 248)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(176, 24)
        Me.Label34.TabIndex = 114
        Me.Label34.Text = "項目名は[ユーザー設定]で登録"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkKoumoku3
        '
        Me.chkKoumoku3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku3.Location = New System.Drawing.Point(176, 72)
        Me.chkKoumoku3.Name = "chkKoumoku3"
        Me.chkKoumoku3.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku3.TabIndex = 25
        '
        'chkKoumoku2
        '
        Me.chkKoumoku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku2.Location = New System.Drawing.Point(176, 48)
        Me.chkKoumoku2.Name = "chkKoumoku2"
        Me.chkKoumoku2.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku2.TabIndex = 23
        '
        'chkKoumoku1
        '
        Me.chkKoumoku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku1.Location = New System.Drawing.Point(176, 24)
        Me.chkKoumoku1.Name = "chkKoumoku1"
        Me.chkKoumoku1.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku1.TabIndex = 21
        '
        'Koumoku3
        '
        Me.Koumoku3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku3.Location = New System.Drawing.Point(16, 72)
        Me.Koumoku3.Name = "Koumoku3"
        Me.Koumoku3.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku3.TabIndex = 58
        Me.Koumoku3.Text = "項目３"
        Me.Koumoku3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku2
        '
        Me.Koumoku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku2.Location = New System.Drawing.Point(16, 48)
        Me.Koumoku2.Name = "Koumoku2"
        Me.Koumoku2.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku2.TabIndex = 57
        Me.Koumoku2.Text = "項目２"
        Me.Koumoku2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku1
        '
        Me.Koumoku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku1.Location = New System.Drawing.Point(16, 24)
        Me.Koumoku1.Name = "Koumoku1"
        Me.Koumoku1.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku1.TabIndex = 56
        Me.Koumoku1.Text = "項目１"
        Me.Koumoku1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku5
        '
        Me.Koumoku5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku5.Location = New System.Drawing.Point(16, 120)
        Me.Koumoku5.Name = "Koumoku5"
        Me.Koumoku5.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku5.TabIndex = 61
        Me.Koumoku5.Text = "項目５"
        Me.Koumoku5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku6
        '
        Me.Koumoku6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku6.Location = New System.Drawing.Point(16, 144)
        Me.Koumoku6.Name = "Koumoku6"
        Me.Koumoku6.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku6.TabIndex = 60
        Me.Koumoku6.Text = "項目６"
        Me.Koumoku6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku4
        '
        Me.Koumoku4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku4.Location = New System.Drawing.Point(16, 96)
        Me.Koumoku4.Name = "Koumoku4"
        Me.Koumoku4.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku4.TabIndex = 59
        Me.Koumoku4.Text = "項目４"
        Me.Koumoku4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku9
        '
        Me.Koumoku9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku9.Location = New System.Drawing.Point(16, 216)
        Me.Koumoku9.Name = "Koumoku9"
        Me.Koumoku9.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku9.TabIndex = 89
        Me.Koumoku9.Text = "項目９"
        Me.Koumoku9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku7
        '
        Me.Koumoku7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku7.Location = New System.Drawing.Point(16, 168)
        Me.Koumoku7.Name = "Koumoku7"
        Me.Koumoku7.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku7.TabIndex = 88
        Me.Koumoku7.Text = "項目７"
        Me.Koumoku7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku8
        '
        Me.Koumoku8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku8.Location = New System.Drawing.Point(16, 192)
        Me.Koumoku8.Name = "Koumoku8"
        Me.Koumoku8.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku8.TabIndex = 90
        Me.Koumoku8.Text = "項目８"
        Me.Koumoku8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkKoumoku6
        '
        Me.chkKoumoku6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku6.Location = New System.Drawing.Point(176, 144)
        Me.chkKoumoku6.Name = "chkKoumoku6"
        Me.chkKoumoku6.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku6.TabIndex = 26
        '
        'chkKoumoku5
        '
        Me.chkKoumoku5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku5.Location = New System.Drawing.Point(176, 120)
        Me.chkKoumoku5.Name = "chkKoumoku5"
        Me.chkKoumoku5.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku5.TabIndex = 24
        '
        'chkKoumoku4
        '
        Me.chkKoumoku4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku4.Location = New System.Drawing.Point(176, 96)
        Me.chkKoumoku4.Name = "chkKoumoku4"
        Me.chkKoumoku4.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku4.TabIndex = 22
        '
        'chkKoumoku9
        '
        Me.chkKoumoku9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku9.Location = New System.Drawing.Point(176, 216)
        Me.chkKoumoku9.Name = "chkKoumoku9"
        Me.chkKoumoku9.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku9.TabIndex = 87
        '
        'chkKoumoku8
        '
        Me.chkKoumoku8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku8.Location = New System.Drawing.Point(176, 192)
        Me.chkKoumoku8.Name = "chkKoumoku8"
        Me.chkKoumoku8.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku8.TabIndex = 86
        '
        'chkKoumoku7
        '
        Me.chkKoumoku7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku7.Location = New System.Drawing.Point(176, 168)
        Me.chkKoumoku7.Name = "chkKoumoku7"
        Me.chkKoumoku7.Size = New System.Drawing.Size(16, 24)
        Me.chkKoumoku7.TabIndex = 85
        '
        'txtDankaNo
        '
        Me.txtDankaNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtDankaNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDankaNo.Location = New System.Drawing.Point(128, 192)
        Me.txtDankaNo.Name = "txtDankaNo"
        Me.txtDankaNo.Size = New System.Drawing.Size(64, 23)
        Me.txtDankaNo.TabIndex = 128
        Me.txtDankaNo.Text = ""
        '
        'lblDankaNo
        '
        Me.lblDankaNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.lblDankaNo.Location = New System.Drawing.Point(8, 192)
        Me.lblDankaNo.Name = "lblDankaNo"
        Me.lblDankaNo.Size = New System.Drawing.Size(120, 24)
        Me.lblDankaNo.TabIndex = 127
        Me.lblDankaNo.Text = "門徒番号"
        Me.lblDankaNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEto
        '
        Me.txtEto.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtEto.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtEto.Location = New System.Drawing.Point(128, 384)
        Me.txtEto.Name = "txtEto"
        Me.txtEto.Size = New System.Drawing.Size(72, 23)
        Me.txtEto.TabIndex = 126
        Me.txtEto.Text = ""
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label15.Location = New System.Drawing.Point(8, 384)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 24)
        Me.Label15.TabIndex = 125
        Me.Label15.Text = "干支"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBikou2
        '
        Me.btnBikou2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBikou2.Location = New System.Drawing.Point(688, 568)
        Me.btnBikou2.Name = "btnBikou2"
        Me.btnBikou2.Size = New System.Drawing.Size(40, 24)
        Me.btnBikou2.TabIndex = 124
        Me.btnBikou2.Text = "呼出"
        '
        'btnBikou1
        '
        Me.btnBikou1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBikou1.Location = New System.Drawing.Point(688, 504)
        Me.btnBikou1.Name = "btnBikou1"
        Me.btnBikou1.Size = New System.Drawing.Size(40, 24)
        Me.btnBikou1.TabIndex = 123
        Me.btnBikou1.Text = "呼出"
        '
        'Label14
        '
        Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
        Me.Label14.Location = New System.Drawing.Point(56, 592)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 24)
        Me.Label14.TabIndex = 122
        '
        'Label11
        '
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.Location = New System.Drawing.Point(56, 528)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 24)
        Me.Label11.TabIndex = 121
        '
        'Label10
        '
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.Location = New System.Drawing.Point(408, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 24)
        Me.Label10.TabIndex = 120
        '
        'lblSetainushiName
        '
        Me.lblSetainushiName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSetainushiName.Location = New System.Drawing.Point(472, 16)
        Me.lblSetainushiName.Name = "lblSetainushiName"
        Me.lblSetainushiName.Size = New System.Drawing.Size(128, 24)
        Me.lblSetainushiName.TabIndex = 114
        Me.lblSetainushiName.Text = "SetainushiName"
        Me.lblSetainushiName.Visible = False
        '
        'btnYakushoku2
        '
        Me.btnYakushoku2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakushoku2.Location = New System.Drawing.Point(616, 440)
        Me.btnYakushoku2.Name = "btnYakushoku2"
        Me.btnYakushoku2.Size = New System.Drawing.Size(40, 24)
        Me.btnYakushoku2.TabIndex = 113
        Me.btnYakushoku2.Text = "呼出"
        '
        'btnYakushoku1
        '
        Me.btnYakushoku1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakushoku1.Location = New System.Drawing.Point(616, 416)
        Me.btnYakushoku1.Name = "btnYakushoku1"
        Me.btnYakushoku1.Size = New System.Drawing.Size(40, 24)
        Me.btnYakushoku1.TabIndex = 112
        Me.btnYakushoku1.Text = "呼出"
        '
        'txtSetainushi
        '
        Me.txtSetainushi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtSetainushi.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSetainushi.Location = New System.Drawing.Point(128, 40)
        Me.txtSetainushi.Name = "txtSetainushi"
        Me.txtSetainushi.Size = New System.Drawing.Size(176, 23)
        Me.txtSetainushi.TabIndex = 98
        Me.txtSetainushi.Text = ""
        '
        'txtHholderName
        '
        Me.txtHholderName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtHholderName.Location = New System.Drawing.Point(208, 40)
        Me.txtHholderName.Name = "txtHholderName"
        Me.txtHholderName.Size = New System.Drawing.Size(96, 23)
        Me.txtHholderName.TabIndex = 111
        Me.txtHholderName.Text = ""
        '
        'txtFamilyName
        '
        Me.txtFamilyName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFamilyName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtFamilyName.Location = New System.Drawing.Point(128, 272)
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.Size = New System.Drawing.Size(128, 23)
        Me.txtFamilyName.TabIndex = 1
        Me.txtFamilyName.Text = ""
        '
        'txtSeizenKaimyouKana
        '
        Me.txtSeizenKaimyouKana.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtSeizenKaimyouKana.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSeizenKaimyouKana.Location = New System.Drawing.Point(128, 240)
        Me.txtSeizenKaimyouKana.Name = "txtSeizenKaimyouKana"
        Me.txtSeizenKaimyouKana.Size = New System.Drawing.Size(288, 23)
        Me.txtSeizenKaimyouKana.TabIndex = 109
        Me.txtSeizenKaimyouKana.Text = ""
        '
        'CheckKana
        '
        Me.CheckKana.Location = New System.Drawing.Point(424, 256)
        Me.CheckKana.Name = "CheckKana"
        Me.CheckKana.Size = New System.Drawing.Size(88, 24)
        Me.CheckKana.TabIndex = 110
        Me.CheckKana.Text = "自動ふりがな"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label9.Location = New System.Drawing.Point(8, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 24)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "フリガナ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSectionCD
        '
        Me.lblSectionCD.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSectionCD.Location = New System.Drawing.Point(352, 176)
        Me.lblSectionCD.Name = "lblSectionCD"
        Me.lblSectionCD.Size = New System.Drawing.Size(104, 24)
        Me.lblSectionCD.TabIndex = 106
        Me.lblSectionCD.Text = "SectionCD"
        Me.lblSectionCD.Visible = False
        '
        'txtHouseNo
        '
        Me.txtHouseNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtHouseNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHouseNo.Location = New System.Drawing.Point(304, 40)
        Me.txtHouseNo.Name = "txtHouseNo"
        Me.txtHouseNo.Size = New System.Drawing.Size(64, 23)
        Me.txtHouseNo.TabIndex = 104
        Me.txtHouseNo.Text = ""
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(608, 16)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(40, 23)
        Me.txtID.TabIndex = 103
        Me.txtID.Text = "txtID"
        Me.txtID.Visible = False
        '
        'btnSelectHuman
        '
        Me.btnSelectHuman.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.btnSelectHuman.Location = New System.Drawing.Point(128, 8)
        Me.btnSelectHuman.Name = "btnSelectHuman"
        Me.btnSelectHuman.Size = New System.Drawing.Size(176, 32)
        Me.btnSelectHuman.TabIndex = 99
        Me.btnSelectHuman.Text = "世帯主選択"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Button4.Location = New System.Drawing.Point(304, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 32)
        Me.Button4.TabIndex = 97
        Me.Button4.Text = "続柄へ反映"
        '
        'txtZokugara
        '
        Me.txtZokugara.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtZokugara.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtZokugara.Location = New System.Drawing.Point(128, 408)
        Me.txtZokugara.Name = "txtZokugara"
        Me.txtZokugara.Size = New System.Drawing.Size(136, 23)
        Me.txtZokugara.TabIndex = 95
        Me.txtZokugara.Text = ""
        '
        'lstZokugara
        '
        Me.lstZokugara.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstZokugara.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.lstZokugara.ItemHeight = 16
        Me.lstZokugara.Location = New System.Drawing.Point(272, 408)
        Me.lstZokugara.Name = "lstZokugara"
        Me.lstZokugara.Size = New System.Drawing.Size(104, 84)
        Me.lstZokugara.TabIndex = 96
        Me.lstZokugara.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label19.Location = New System.Drawing.Point(8, 408)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 24)
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "続柄"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNenrei
        '
        Me.txtNenrei.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtNenrei.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNenrei.Location = New System.Drawing.Point(128, 352)
        Me.txtNenrei.Name = "txtNenrei"
        Me.txtNenrei.Size = New System.Drawing.Size(56, 23)
        Me.txtNenrei.TabIndex = 92
        Me.txtNenrei.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label16.Location = New System.Drawing.Point(184, 360)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 24)
        Me.Label16.TabIndex = 93
        Me.Label16.Text = "歳"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label17.Location = New System.Drawing.Point(8, 352)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 24)
        Me.Label17.TabIndex = 91
        Me.Label17.Text = "年齢"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSeizenKaimyou
        '
        Me.txtSeizenKaimyou.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtSeizenKaimyou.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSeizenKaimyou.Location = New System.Drawing.Point(128, 216)
        Me.txtSeizenKaimyou.Name = "txtSeizenKaimyou"
        Me.txtSeizenKaimyou.Size = New System.Drawing.Size(288, 23)
        Me.txtSeizenKaimyou.TabIndex = 84
        Me.txtSeizenKaimyou.Text = ""
        '
        'lblHoumyou
        '
        Me.lblHoumyou.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.lblHoumyou.Location = New System.Drawing.Point(8, 216)
        Me.lblHoumyou.Name = "lblHoumyou"
        Me.lblHoumyou.Size = New System.Drawing.Size(120, 24)
        Me.lblHoumyou.TabIndex = 83
        Me.lblHoumyou.Text = "法名"
        Me.lblHoumyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuddhist
        '
        Me.btnBuddhist.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.btnBuddhist.Location = New System.Drawing.Point(424, 216)
        Me.btnBuddhist.Name = "btnBuddhist"
        Me.btnBuddhist.Size = New System.Drawing.Size(104, 32)
        Me.btnBuddhist.TabIndex = 82
        Me.btnBuddhist.Text = "法名辞典"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(360, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 24)
        Me.Label26.TabIndex = 81
        Me.Label26.Text = "←各15文字まで"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(504, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(232, 32)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "※住所から〒を表示の場合は『都道府県・市町』まで入力して下さい。"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtYakushoku2
        '
        Me.txtYakushoku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakushoku2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtYakushoku2.Location = New System.Drawing.Point(464, 440)
        Me.txtYakushoku2.Multiline = True
        Me.txtYakushoku2.Name = "txtYakushoku2"
        Me.txtYakushoku2.Size = New System.Drawing.Size(152, 24)
        Me.txtYakushoku2.TabIndex = 77
        Me.txtYakushoku2.Text = ""
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(384, 440)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 24)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "役職2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYakushoku1
        '
        Me.txtYakushoku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakushoku1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtYakushoku1.Location = New System.Drawing.Point(464, 416)
        Me.txtYakushoku1.Multiline = True
        Me.txtYakushoku1.Name = "txtYakushoku1"
        Me.txtYakushoku1.Size = New System.Drawing.Size(152, 24)
        Me.txtYakushoku1.TabIndex = 75
        Me.txtYakushoku1.Text = ""
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(384, 416)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 24)
        Me.Label24.TabIndex = 74
        Me.Label24.Text = "役職1"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bikou2
        '
        Me.Bikou2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bikou2.Location = New System.Drawing.Point(16, 568)
        Me.Bikou2.Name = "Bikou2"
        Me.Bikou2.Size = New System.Drawing.Size(112, 24)
        Me.Bikou2.TabIndex = 68
        Me.Bikou2.Text = "備考2"
        Me.Bikou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bikou1
        '
        Me.Bikou1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bikou1.Location = New System.Drawing.Point(16, 504)
        Me.Bikou1.Name = "Bikou1"
        Me.Bikou1.Size = New System.Drawing.Size(112, 24)
        Me.Bikou1.TabIndex = 66
        Me.Bikou1.Text = "備考1"
        Me.Bikou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBikou1
        '
        Me.txtBikou1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBikou1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtBikou1.Location = New System.Drawing.Point(128, 504)
        Me.txtBikou1.Multiline = True
        Me.txtBikou1.Name = "txtBikou1"
        Me.txtBikou1.Size = New System.Drawing.Size(560, 56)
        Me.txtBikou1.TabIndex = 63
        Me.txtBikou1.Text = ""
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(488, 328)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 24)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "日"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(392, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 24)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(296, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 24)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "年"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbJapanYear
        '
        Me.cmbJapanYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbJapanYear.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbJapanYear.Items.AddRange(New Object() {"明治", "大正", "昭和", "平成"})
        Me.cmbJapanYear.Location = New System.Drawing.Point(128, 328)
        Me.cmbJapanYear.Name = "cmbJapanYear"
        Me.cmbJapanYear.Size = New System.Drawing.Size(112, 24)
        Me.cmbJapanYear.TabIndex = 6
        '
        'txtBDay
        '
        Me.txtBDay.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBDay.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBDay.Location = New System.Drawing.Point(440, 328)
        Me.txtBDay.Name = "txtBDay"
        Me.txtBDay.Size = New System.Drawing.Size(48, 23)
        Me.txtBDay.TabIndex = 9
        Me.txtBDay.Text = ""
        '
        'txtBMonth
        '
        Me.txtBMonth.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBMonth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBMonth.Location = New System.Drawing.Point(344, 328)
        Me.txtBMonth.Name = "txtBMonth"
        Me.txtBMonth.Size = New System.Drawing.Size(48, 23)
        Me.txtBMonth.TabIndex = 8
        Me.txtBMonth.Text = ""
        '
        'btnEnd
        '
        Me.btnEnd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(520, 632)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(160, 40)
        Me.btnEnd.TabIndex = 42
        Me.btnEnd.Text = "登録しないで終了"
        '
        'btnRegister
        '
        Me.btnRegister.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(232, 632)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(128, 40)
        Me.btnRegister.TabIndex = 40
        Me.btnRegister.Text = "登録して終了"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(112, 632)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(120, 40)
        Me.btnDelete.TabIndex = 39
        Me.btnDelete.Text = "情報削除"
        '
        'btnNextRegister
        '
        Me.btnNextRegister.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNextRegister.Location = New System.Drawing.Point(360, 632)
        Me.btnNextRegister.Name = "btnNextRegister"
        Me.btnNextRegister.Size = New System.Drawing.Size(160, 40)
        Me.btnNextRegister.TabIndex = 38
        Me.btnNextRegister.Text = "登録して次を入力"
        '
        'btnAddressCode
        '
        Me.btnAddressCode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAddressCode.Location = New System.Drawing.Point(360, 72)
        Me.btnAddressCode.Name = "btnAddressCode"
        Me.btnAddressCode.Size = New System.Drawing.Size(136, 32)
        Me.btnAddressCode.TabIndex = 37
        Me.btnAddressCode.Text = "住所から〒を表示"
        '
        'btnPostalCode
        '
        Me.btnPostalCode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPostalCode.Location = New System.Drawing.Point(224, 72)
        Me.btnPostalCode.Name = "btnPostalCode"
        Me.btnPostalCode.Size = New System.Drawing.Size(136, 32)
        Me.btnPostalCode.TabIndex = 36
        Me.btnPostalCode.Text = "〒から住所を表示"
        '
        'txtBYear
        '
        Me.txtBYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBYear.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBYear.Location = New System.Drawing.Point(248, 328)
        Me.txtBYear.Name = "txtBYear"
        Me.txtBYear.Size = New System.Drawing.Size(48, 23)
        Me.txtBYear.TabIndex = 7
        Me.txtBYear.Text = ""
        '
        'txtSectionName
        '
        Me.txtSectionName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSectionName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSectionName.Location = New System.Drawing.Point(352, 152)
        Me.txtSectionName.Name = "txtSectionName"
        Me.txtSectionName.Size = New System.Drawing.Size(128, 23)
        Me.txtSectionName.TabIndex = 17
        Me.txtSectionName.Text = ""
        '
        'txtTelephone
        '
        Me.txtTelephone.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTelephone.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTelephone.Location = New System.Drawing.Point(128, 152)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(128, 23)
        Me.txtTelephone.TabIndex = 13
        Me.txtTelephone.Text = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtAddress2.Location = New System.Drawing.Point(128, 128)
        Me.txtAddress2.MaxLength = 30
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(224, 23)
        Me.txtAddress2.TabIndex = 12
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtAddress1.Location = New System.Drawing.Point(128, 104)
        Me.txtAddress1.MaxLength = 30
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(224, 23)
        Me.txtAddress1.TabIndex = 11
        Me.txtAddress1.Text = "１２３４５６７８９０１２３４５"
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPostalCode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPostalCode.Location = New System.Drawing.Point(128, 80)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(88, 23)
        Me.txtPostalCode.TabIndex = 10
        Me.txtPostalCode.Text = ""
        '
        'cmbSeibetsu
        '
        Me.cmbSeibetsu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSeibetsu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbSeibetsu.Items.AddRange(New Object() {"男", "女"})
        Me.cmbSeibetsu.Location = New System.Drawing.Point(128, 432)
        Me.cmbSeibetsu.Name = "cmbSeibetsu"
        Me.cmbSeibetsu.Size = New System.Drawing.Size(80, 24)
        Me.cmbSeibetsu.TabIndex = 5
        Me.cmbSeibetsu.Text = "男"
        '
        'txtNameKana
        '
        Me.txtNameKana.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNameKana.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtNameKana.Location = New System.Drawing.Point(264, 296)
        Me.txtNameKana.Name = "txtNameKana"
        Me.txtNameKana.Size = New System.Drawing.Size(128, 23)
        Me.txtNameKana.TabIndex = 4
        Me.txtNameKana.Text = ""
        '
        'txtFamilyNameKana
        '
        Me.txtFamilyNameKana.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFamilyNameKana.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtFamilyNameKana.Location = New System.Drawing.Point(128, 296)
        Me.txtFamilyNameKana.Name = "txtFamilyNameKana"
        Me.txtFamilyNameKana.Size = New System.Drawing.Size(128, 23)
        Me.txtFamilyNameKana.TabIndex = 3
        Me.txtFamilyNameKana.Text = ""
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtName.Location = New System.Drawing.Point(264, 272)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(128, 23)
        Me.txtName.TabIndex = 2
        Me.txtName.Text = ""
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 328)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 24)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "誕生日"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(280, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 24)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "地区名"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "住所"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 24)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "電話番号"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "郵便番号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 432)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "性別"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "フリガナ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "氏名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(496, 696)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(176, 24)
        Me.CheckBox1.TabIndex = 80
        Me.CheckBox1.Text = "郵便番号取得時のハイフンあり"
        Me.CheckBox1.Visible = False
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Label43.Location = New System.Drawing.Point(24, 40)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(104, 24)
        Me.Label43.TabIndex = 101
        Me.Label43.Text = "世帯主"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBikou2
        '
        Me.txtBikou2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBikou2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtBikou2.Location = New System.Drawing.Point(128, 568)
        Me.txtBikou2.Multiline = True
        Me.txtBikou2.Name = "txtBikou2"
        Me.txtBikou2.Size = New System.Drawing.Size(560, 56)
        Me.txtBikou2.TabIndex = 72
        Me.txtBikou2.Text = ""
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(824, 216)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(176, 24)
        Me.CheckBox2.TabIndex = 137
        Me.CheckBox2.Text = "郵便番号取得時のハイフンあり"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(824, 496)
        Me.TextBox22.MaxLength = 8
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(72, 19)
        Me.TextBox22.TabIndex = 128
        Me.TextBox22.Text = ""
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(808, 664)
        Me.TextBox18.MaxLength = 80
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(168, 19)
        Me.TextBox18.TabIndex = 135
        Me.TextBox18.Text = ""
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(800, 688)
        Me.TextBox19.MaxLength = 80
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(296, 19)
        Me.TextBox19.TabIndex = 136
        Me.TextBox19.Text = ""
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(808, 616)
        Me.TextBox15.MaxLength = 30
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(168, 19)
        Me.TextBox15.TabIndex = 132
        Me.TextBox15.Text = ""
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(808, 640)
        Me.TextBox17.MaxLength = 80
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(168, 19)
        Me.TextBox17.TabIndex = 134
        Me.TextBox17.Text = ""
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(808, 592)
        Me.TextBox13.MaxLength = 8
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 19)
        Me.TextBox13.TabIndex = 130
        Me.TextBox13.Text = ""
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(816, 568)
        Me.TextBox16.MaxLength = 80
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(168, 19)
        Me.TextBox16.TabIndex = 133
        Me.TextBox16.Text = ""
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(816, 544)
        Me.TextBox14.MaxLength = 30
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(168, 19)
        Me.TextBox14.TabIndex = 131
        Me.TextBox14.Text = ""
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(824, 520)
        Me.TextBox12.MaxLength = 8
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(120, 19)
        Me.TextBox12.TabIndex = 129
        Me.TextBox12.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(824, 32)
        Me.TextBox1.MaxLength = 8
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(72, 19)
        Me.TextBox1.TabIndex = 116
        Me.TextBox1.Text = ""
        '
        'TextBox9
        '
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox9.Location = New System.Drawing.Point(816, 200)
        Me.TextBox9.MaxLength = 80
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(144, 19)
        Me.TextBox9.TabIndex = 123
        Me.TextBox9.Text = ""
        '
        'TextBox8
        '
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox8.Location = New System.Drawing.Point(816, 176)
        Me.TextBox8.MaxLength = 80
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(144, 19)
        Me.TextBox8.TabIndex = 122
        Me.TextBox8.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox6.Location = New System.Drawing.Point(816, 128)
        Me.TextBox6.MaxLength = 30
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(144, 19)
        Me.TextBox6.TabIndex = 120
        Me.TextBox6.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox4.Location = New System.Drawing.Point(816, 80)
        Me.TextBox4.MaxLength = 8
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(144, 19)
        Me.TextBox4.TabIndex = 118
        Me.TextBox4.Text = ""
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox7.Location = New System.Drawing.Point(816, 152)
        Me.TextBox7.MaxLength = 80
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(144, 19)
        Me.TextBox7.TabIndex = 121
        Me.TextBox7.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox5.Location = New System.Drawing.Point(816, 104)
        Me.TextBox5.MaxLength = 30
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(144, 19)
        Me.TextBox5.TabIndex = 119
        Me.TextBox5.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox3.Location = New System.Drawing.Point(808, 56)
        Me.TextBox3.MaxLength = 8
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(144, 19)
        Me.TextBox3.TabIndex = 117
        Me.TextBox3.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(816, 8)
        Me.TextBox2.MaxLength = 8
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(72, 19)
        Me.TextBox2.TabIndex = 115
        Me.TextBox2.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton16)
        Me.GroupBox4.Controls.Add(Me.RadioButton15)
        Me.GroupBox4.Controls.Add(Me.RadioButton14)
        Me.GroupBox4.Location = New System.Drawing.Point(816, 440)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(240, 40)
        Me.GroupBox4.TabIndex = 127
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "取得するカナの種類"
        '
        'RadioButton16
        '
        Me.RadioButton16.Checked = True
        Me.RadioButton16.Location = New System.Drawing.Point(160, 16)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(64, 16)
        Me.RadioButton16.TabIndex = 2
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "ひらがな"
        '
        'RadioButton15
        '
        Me.RadioButton15.Location = New System.Drawing.Point(80, 16)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(72, 16)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.Text = "全角カナ"
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(72, 16)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.Text = "半角ｶﾅ"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton13)
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Controls.Add(Me.RadioButton9)
        Me.GroupBox3.Controls.Add(Me.RadioButton8)
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Location = New System.Drawing.Point(816, 336)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox3.TabIndex = 126
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ダイアログ表示位置"
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(144, 64)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton13.TabIndex = 8
        Me.RadioButton13.Text = "右下"
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(80, 64)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton12.TabIndex = 7
        Me.RadioButton12.Text = "下"
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(8, 64)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton11.TabIndex = 6
        Me.RadioButton11.Text = "左下"
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(144, 40)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton10.TabIndex = 5
        Me.RadioButton10.Text = "右"
        '
        'RadioButton9
        '
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Location = New System.Drawing.Point(80, 40)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton9.TabIndex = 4
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "中央"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.Text = "左"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(144, 16)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.Text = "右上"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(80, 16)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = "上"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(48, 24)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "左上"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Location = New System.Drawing.Point(816, 288)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 40)
        Me.GroupBox2.TabIndex = 125
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "7桁郵便番号の検索方法"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(144, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(80, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "枝番検索"
        '
        'RadioButton3
        '
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(112, 16)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "枝番検索対象外"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton0)
        Me.GroupBox1.Location = New System.Drawing.Point(816, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 40)
        Me.GroupBox1.TabIndex = 124
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "検索の種類"
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(144, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "全て"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(80, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "大口"
        '
        'RadioButton0
        '
        Me.RadioButton0.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton0.TabIndex = 0
        Me.RadioButton0.Text = "一般"
        '
        'btnSetaiEdit
        '
        Me.btnSetaiEdit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btnSetaiEdit.Image = CType(resources.GetObject("btnSetaiEdit.Image"), System.Drawing.Image)
        Me.btnSetaiEdit.Location = New System.Drawing.Point(88, 32)
        Me.btnSetaiEdit.Name = "btnSetaiEdit"
        Me.btnSetaiEdit.Size = New System.Drawing.Size(40, 32)
        Me.btnSetaiEdit.TabIndex = 91
        '
        'frmGenzaiEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(776, 701)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox15)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGenzaiEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "現在帳詳細情報"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
