Imports C1.Win.C1TrueDBGrid


Partial Public Class frmBelcho3
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBelcho3))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBochi = New System.Windows.Forms.Button()
        Me.btnShubetu = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtTeraShubetu = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnChiku = New System.Windows.Forms.Button()
        Me.txtAcreNo = New System.Windows.Forms.TextBox()
        Me.txtAcreLine = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnFTenki4 = New System.Windows.Forms.Button()
        Me.btnRenmeiDel4 = New System.Windows.Forms.Button()
        Me.btnFTenki3 = New System.Windows.Forms.Button()
        Me.btnRenmeiDel3 = New System.Windows.Forms.Button()
        Me.btnFTenki2 = New System.Windows.Forms.Button()
        Me.btnRenmeiDel2 = New System.Windows.Forms.Button()
        Me.btnFTenki1 = New System.Windows.Forms.Button()
        Me.btnRenmeiDel1 = New System.Windows.Forms.Button()
        Me.ckRHyouji2 = New System.Windows.Forms.CheckBox()
        Me.ckRHyouji1 = New System.Windows.Forms.CheckBox()
        Me.ckRHyouji4 = New System.Windows.Forms.CheckBox()
        Me.ckRHyouji3 = New System.Windows.Forms.CheckBox()
        Me.txtRenmei4 = New System.Windows.Forms.TextBox()
        Me.txtRenmei3 = New System.Windows.Forms.TextBox()
        Me.txtRenmei2 = New System.Windows.Forms.TextBox()
        Me.txtRenmei1 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtJyunjyo = New System.Windows.Forms.TextBox()
        Me.lblBelSuu1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Koumoku8 = New System.Windows.Forms.Label()
        Me.Koumoku9 = New System.Windows.Forms.Label()
        Me.Koumoku10 = New System.Windows.Forms.Label()
        Me.Koumoku11 = New System.Windows.Forms.Label()
        Me.chkKoumoku7 = New System.Windows.Forms.CheckBox()
        Me.chkKoumoku8 = New System.Windows.Forms.CheckBox()
        Me.chkKoumoku9 = New System.Windows.Forms.CheckBox()
        Me.chkKoumoku10 = New System.Windows.Forms.CheckBox()
        Me.chkKoumoku11 = New System.Windows.Forms.CheckBox()
        Me.Koumoku7 = New System.Windows.Forms.Label()
        Me.chkKoumoku2 = New System.Windows.Forms.CheckBox()
        Me.chkKoumoku1 = New System.Windows.Forms.CheckBox()
        Me.Koumoku5 = New System.Windows.Forms.Label()
        Me.chkKoumoku6 = New System.Windows.Forms.CheckBox()
        Me.Koumoku4 = New System.Windows.Forms.Label()
        Me.chkKoumoku5 = New System.Windows.Forms.CheckBox()
        Me.chkKoumoku4 = New System.Windows.Forms.CheckBox()
        Me.Koumoku2 = New System.Windows.Forms.Label()
        Me.chkKoumoku3 = New System.Windows.Forms.CheckBox()
        Me.Koumoku1 = New System.Windows.Forms.Label()
        Me.Koumoku6 = New System.Windows.Forms.Label()
        Me.Koumoku3 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnDeleteMap = New System.Windows.Forms.Button()
        Me.btnDeleteSendMail = New System.Windows.Forms.Button()
        Me.lblChizuID = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnSendMail = New System.Windows.Forms.Button()
        Me.txtMailAddress = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnMap = New System.Windows.Forms.Button()
        Me.txtMapUrl = New System.Windows.Forms.TextBox()
        Me.btnAddGenzai = New System.Windows.Forms.Button()
        Me.btnBikou3 = New System.Windows.Forms.Button()
        Me.btnBikou2 = New System.Windows.Forms.Button()
        Me.btnBikou1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtYakushoku3 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtYakushoku2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtYakushoku1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtMemo3 = New System.Windows.Forms.TextBox()
        Me.txtBikou3 = New System.Windows.Forms.TextBox()
        Me.Bikou3 = New System.Windows.Forms.Label()
        Me.txtBikou2 = New System.Windows.Forms.TextBox()
        Me.Bikou2 = New System.Windows.Forms.Label()
        Me.txtBikou1 = New System.Windows.Forms.TextBox()
        Me.Bikou1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMemo2 = New System.Windows.Forms.TextBox()
        Me.txtMemo1 = New System.Windows.Forms.TextBox()
        Me.cmbJapanYear = New System.Windows.Forms.ComboBox()
        Me.txtBDay = New System.Windows.Forms.TextBox()
        Me.txtBMonth = New System.Windows.Forms.TextBox()
        Me.lblAcreCD = New System.Windows.Forms.Label()
        Me.lblAssortmentID = New System.Windows.Forms.Label()
        Me.lblSectionCD = New System.Windows.Forms.Label()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnNextRegister = New System.Windows.Forms.Button()
        Me.btnAddressCode = New System.Windows.Forms.Button()
        Me.btnPostalCode = New System.Windows.Forms.Button()
        Me.txtYagou = New System.Windows.Forms.TextBox()
        Me.txtTeraFee = New System.Windows.Forms.TextBox()
        Me.txtAcreFee = New System.Windows.Forms.TextBox()
        Me.txtAcreName = New System.Windows.Forms.TextBox()
        Me.txtBYear = New System.Windows.Forms.TextBox()
        Me.txtSectionName = New System.Windows.Forms.TextBox()
        Me.txtAssortment = New System.Windows.Forms.TextBox()
        Me.txtPTelephone = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.txtPostalCode = New System.Windows.Forms.TextBox()
        Me.cmbSex = New System.Windows.Forms.ComboBox()
        Me.txtNameKana = New System.Windows.Forms.TextBox()
        Me.txtFamilyNameKana = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtFamilyName = New System.Windows.Forms.TextBox()
        Me.txtHouseNo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblBochikanri = New System.Windows.Forms.Label()
        Me.lblBochi = New System.Windows.Forms.Label()
        Me.lblBelChiku = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.txtKingaku1 = New System.Windows.Forms.TextBox()
        Me.lblBKingaku1 = New System.Windows.Forms.Label()
        Me.txtKingaku2 = New System.Windows.Forms.TextBox()
        Me.lblBKingaku2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtKingaku2)
        Me.Panel1.Controls.Add(Me.lblBKingaku2)
        Me.Panel1.Controls.Add(Me.txtKingaku1)
        Me.Panel1.Controls.Add(Me.lblBKingaku1)
        Me.Panel1.Controls.Add(Me.btnBochi)
        Me.Panel1.Controls.Add(Me.btnShubetu)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.txtTeraShubetu)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnChiku)
        Me.Panel1.Controls.Add(Me.txtAcreNo)
        Me.Panel1.Controls.Add(Me.txtAcreLine)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.txtFax)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.txtJyunjyo)
        Me.Panel1.Controls.Add(Me.lblBelSuu1)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.btnDeleteMap)
        Me.Panel1.Controls.Add(Me.btnDeleteSendMail)
        Me.Panel1.Controls.Add(Me.lblChizuID)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.btnSendMail)
        Me.Panel1.Controls.Add(Me.txtMailAddress)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.btnMap)
        Me.Panel1.Controls.Add(Me.txtMapUrl)
        Me.Panel1.Controls.Add(Me.btnAddGenzai)
        Me.Panel1.Controls.Add(Me.btnBikou3)
        Me.Panel1.Controls.Add(Me.btnBikou2)
        Me.Panel1.Controls.Add(Me.btnBikou1)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.txtYakushoku3)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtYakushoku2)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.txtYakushoku1)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtMemo3)
        Me.Panel1.Controls.Add(Me.txtBikou3)
        Me.Panel1.Controls.Add(Me.Bikou3)
        Me.Panel1.Controls.Add(Me.txtBikou2)
        Me.Panel1.Controls.Add(Me.Bikou2)
        Me.Panel1.Controls.Add(Me.txtBikou1)
        Me.Panel1.Controls.Add(Me.Bikou1)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.txtMemo2)
        Me.Panel1.Controls.Add(Me.txtMemo1)
        Me.Panel1.Controls.Add(Me.cmbJapanYear)
        Me.Panel1.Controls.Add(Me.txtBDay)
        Me.Panel1.Controls.Add(Me.txtBMonth)
        Me.Panel1.Controls.Add(Me.lblAcreCD)
        Me.Panel1.Controls.Add(Me.lblAssortmentID)
        Me.Panel1.Controls.Add(Me.lblSectionCD)
        Me.Panel1.Controls.Add(Me.btnEnd)
        Me.Panel1.Controls.Add(Me.btnRegister)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.btnNextRegister)
        Me.Panel1.Controls.Add(Me.btnAddressCode)
        Me.Panel1.Controls.Add(Me.btnPostalCode)
        Me.Panel1.Controls.Add(Me.txtYagou)
        Me.Panel1.Controls.Add(Me.txtTeraFee)
        Me.Panel1.Controls.Add(Me.txtAcreFee)
        Me.Panel1.Controls.Add(Me.txtAcreName)
        Me.Panel1.Controls.Add(Me.txtBYear)
        Me.Panel1.Controls.Add(Me.txtSectionName)
        Me.Panel1.Controls.Add(Me.txtAssortment)
        Me.Panel1.Controls.Add(Me.txtPTelephone)
        Me.Panel1.Controls.Add(Me.txtTelephone)
        Me.Panel1.Controls.Add(Me.txtAddress2)
        Me.Panel1.Controls.Add(Me.txtAddress1)
        Me.Panel1.Controls.Add(Me.txtPostalCode)
        Me.Panel1.Controls.Add(Me.cmbSex)
        Me.Panel1.Controls.Add(Me.txtNameKana)
        Me.Panel1.Controls.Add(Me.txtFamilyNameKana)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.txtFamilyName)
        Me.Panel1.Controls.Add(Me.txtHouseNo)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.lblBochikanri)
        Me.Panel1.Controls.Add(Me.lblBochi)
        Me.Panel1.Controls.Add(Me.lblBelChiku)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(872, 717)
        Me.Panel1.TabIndex = 0
        '
        'btnBochi
        '
        Me.btnBochi.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBochi.Location = New System.Drawing.Point(256, 328)
        Me.btnBochi.Name = "btnBochi"
        Me.btnBochi.Size = New System.Drawing.Size(40, 24)
        Me.btnBochi.TabIndex = 131
        Me.btnBochi.Text = "呼出"
        '
        'btnShubetu
        '
        Me.btnShubetu.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShubetu.Location = New System.Drawing.Point(256, 248)
        Me.btnShubetu.Name = "btnShubetu"
        Me.btnShubetu.Size = New System.Drawing.Size(40, 24)
        Me.btnShubetu.TabIndex = 130
        Me.btnShubetu.Text = "呼出"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(456, 88)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 32)
        Me.Button4.TabIndex = 129
        Me.Button4.Text = "MAP"
        '
        'txtTeraShubetu
        '
        Me.txtTeraShubetu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTeraShubetu.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtTeraShubetu.Location = New System.Drawing.Point(128, 384)
        Me.txtTeraShubetu.Name = "txtTeraShubetu"
        Me.txtTeraShubetu.Size = New System.Drawing.Size(128, 23)
        Me.txtTeraShubetu.TabIndex = 128
        Me.txtTeraShubetu.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 384)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 24)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "寺種別"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnChiku
        '
        Me.btnChiku.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnChiku.Location = New System.Drawing.Point(256, 272)
        Me.btnChiku.Name = "btnChiku"
        Me.btnChiku.Size = New System.Drawing.Size(40, 24)
        Me.btnChiku.TabIndex = 126
        Me.btnChiku.Text = "呼出"
        '
        'txtAcreNo
        '
        Me.txtAcreNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtAcreNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAcreNo.Location = New System.Drawing.Point(400, 328)
        Me.txtAcreNo.Name = "txtAcreNo"
        Me.txtAcreNo.Size = New System.Drawing.Size(56, 23)
        Me.txtAcreNo.TabIndex = 123
        Me.txtAcreNo.Text = ""
        '
        'txtAcreLine
        '
        Me.txtAcreLine.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.txtAcreLine.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAcreLine.Location = New System.Drawing.Point(320, 328)
        Me.txtAcreLine.Name = "txtAcreLine"
        Me.txtAcreLine.Size = New System.Drawing.Size(48, 23)
        Me.txtAcreLine.TabIndex = 122
        Me.txtAcreLine.Text = ""
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label48.Location = New System.Drawing.Point(376, 328)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(32, 16)
        Me.Label48.TabIndex = 125
        Me.Label48.Text = "番号"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 8.25!)
        Me.Label47.Location = New System.Drawing.Point(304, 328)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(32, 16)
        Me.Label47.TabIndex = 124
        Me.Label47.Text = "列"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(88, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(424, 24)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "※住所から〒を検索する場合は住所欄に『都道府県～市町』まで入力して下さい。"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFax.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFax.Location = New System.Drawing.Point(360, 168)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(128, 23)
        Me.txtFax.TabIndex = 18
        Me.txtFax.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GroupBox6.Controls.Add(Me.btnFTenki4)
        Me.GroupBox6.Controls.Add(Me.btnRenmeiDel4)
        Me.GroupBox6.Controls.Add(Me.btnFTenki3)
        Me.GroupBox6.Controls.Add(Me.btnRenmeiDel3)
        Me.GroupBox6.Controls.Add(Me.btnFTenki2)
        Me.GroupBox6.Controls.Add(Me.btnRenmeiDel2)
        Me.GroupBox6.Controls.Add(Me.btnFTenki1)
        Me.GroupBox6.Controls.Add(Me.btnRenmeiDel1)
        Me.GroupBox6.Controls.Add(Me.ckRHyouji2)
        Me.GroupBox6.Controls.Add(Me.ckRHyouji1)
        Me.GroupBox6.Controls.Add(Me.ckRHyouji4)
        Me.GroupBox6.Controls.Add(Me.ckRHyouji3)
        Me.GroupBox6.Controls.Add(Me.txtRenmei4)
        Me.GroupBox6.Controls.Add(Me.txtRenmei3)
        Me.GroupBox6.Controls.Add(Me.txtRenmei2)
        Me.GroupBox6.Controls.Add(Me.txtRenmei1)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.GroupBox6.Location = New System.Drawing.Point(520, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 128)
        Me.GroupBox6.TabIndex = 121
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "連名"
        '
        'btnFTenki4
        '
        Me.btnFTenki4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFTenki4.Location = New System.Drawing.Point(200, 96)
        Me.btnFTenki4.Name = "btnFTenki4"
        Me.btnFTenki4.Size = New System.Drawing.Size(66, 24)
        Me.btnFTenki4.TabIndex = 128
        Me.btnFTenki4.Text = "名字を転記"
        '
        'btnRenmeiDel4
        '
        Me.btnRenmeiDel4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRenmeiDel4.Location = New System.Drawing.Point(264, 96)
        Me.btnRenmeiDel4.Name = "btnRenmeiDel4"
        Me.btnRenmeiDel4.Size = New System.Drawing.Size(57, 24)
        Me.btnRenmeiDel4.TabIndex = 127
        Me.btnRenmeiDel4.Text = "連名削除"
        '
        'btnFTenki3
        '
        Me.btnFTenki3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFTenki3.Location = New System.Drawing.Point(200, 72)
        Me.btnFTenki3.Name = "btnFTenki3"
        Me.btnFTenki3.Size = New System.Drawing.Size(66, 24)
        Me.btnFTenki3.TabIndex = 126
        Me.btnFTenki3.Text = "名字を転記"
        '
        'btnRenmeiDel3
        '
        Me.btnRenmeiDel3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRenmeiDel3.Location = New System.Drawing.Point(264, 72)
        Me.btnRenmeiDel3.Name = "btnRenmeiDel3"
        Me.btnRenmeiDel3.Size = New System.Drawing.Size(57, 24)
        Me.btnRenmeiDel3.TabIndex = 125
        Me.btnRenmeiDel3.Text = "連名削除"
        '
        'btnFTenki2
        '
        Me.btnFTenki2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFTenki2.Location = New System.Drawing.Point(200, 48)
        Me.btnFTenki2.Name = "btnFTenki2"
        Me.btnFTenki2.Size = New System.Drawing.Size(66, 24)
        Me.btnFTenki2.TabIndex = 124
        Me.btnFTenki2.Text = "名字を転記"
        '
        'btnRenmeiDel2
        '
        Me.btnRenmeiDel2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRenmeiDel2.Location = New System.Drawing.Point(264, 48)
        Me.btnRenmeiDel2.Name = "btnRenmeiDel2"
        Me.btnRenmeiDel2.Size = New System.Drawing.Size(57, 24)
        Me.btnRenmeiDel2.TabIndex = 123
        Me.btnRenmeiDel2.Text = "連名削除"
        '
        'btnFTenki1
        '
        Me.btnFTenki1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFTenki1.Location = New System.Drawing.Point(200, 24)
        Me.btnFTenki1.Name = "btnFTenki1"
        Me.btnFTenki1.Size = New System.Drawing.Size(66, 24)
        Me.btnFTenki1.TabIndex = 92
        Me.btnFTenki1.Text = "名字を転記"
        '
        'btnRenmeiDel1
        '
        Me.btnRenmeiDel1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRenmeiDel1.Location = New System.Drawing.Point(264, 24)
        Me.btnRenmeiDel1.Name = "btnRenmeiDel1"
        Me.btnRenmeiDel1.Size = New System.Drawing.Size(57, 24)
        Me.btnRenmeiDel1.TabIndex = 91
        Me.btnRenmeiDel1.Text = "連名削除"
        '
        'ckRHyouji2
        '
        Me.ckRHyouji2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ckRHyouji2.Location = New System.Drawing.Point(184, 48)
        Me.ckRHyouji2.Name = "ckRHyouji2"
        Me.ckRHyouji2.Size = New System.Drawing.Size(24, 24)
        Me.ckRHyouji2.TabIndex = 35
        '
        'ckRHyouji1
        '
        Me.ckRHyouji1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ckRHyouji1.Location = New System.Drawing.Point(184, 24)
        Me.ckRHyouji1.Name = "ckRHyouji1"
        Me.ckRHyouji1.Size = New System.Drawing.Size(24, 24)
        Me.ckRHyouji1.TabIndex = 34
        '
        'ckRHyouji4
        '
        Me.ckRHyouji4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ckRHyouji4.Location = New System.Drawing.Point(184, 96)
        Me.ckRHyouji4.Name = "ckRHyouji4"
        Me.ckRHyouji4.Size = New System.Drawing.Size(24, 24)
        Me.ckRHyouji4.TabIndex = 37
        '
        'ckRHyouji3
        '
        Me.ckRHyouji3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ckRHyouji3.Location = New System.Drawing.Point(184, 72)
        Me.ckRHyouji3.Name = "ckRHyouji3"
        Me.ckRHyouji3.Size = New System.Drawing.Size(24, 24)
        Me.ckRHyouji3.TabIndex = 36
        '
        'txtRenmei4
        '
        Me.txtRenmei4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenmei4.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtRenmei4.Location = New System.Drawing.Point(16, 96)
        Me.txtRenmei4.Name = "txtRenmei4"
        Me.txtRenmei4.Size = New System.Drawing.Size(160, 23)
        Me.txtRenmei4.TabIndex = 9
        Me.txtRenmei4.Text = ""
        '
        'txtRenmei3
        '
        Me.txtRenmei3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenmei3.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtRenmei3.Location = New System.Drawing.Point(16, 72)
        Me.txtRenmei3.Name = "txtRenmei3"
        Me.txtRenmei3.Size = New System.Drawing.Size(160, 23)
        Me.txtRenmei3.TabIndex = 8
        Me.txtRenmei3.Text = ""
        '
        'txtRenmei2
        '
        Me.txtRenmei2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenmei2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtRenmei2.Location = New System.Drawing.Point(16, 48)
        Me.txtRenmei2.Name = "txtRenmei2"
        Me.txtRenmei2.Size = New System.Drawing.Size(160, 23)
        Me.txtRenmei2.TabIndex = 7
        Me.txtRenmei2.Text = ""
        '
        'txtRenmei1
        '
        Me.txtRenmei1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRenmei1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtRenmei1.Location = New System.Drawing.Point(16, 24)
        Me.txtRenmei1.Name = "txtRenmei1"
        Me.txtRenmei1.Size = New System.Drawing.Size(160, 23)
        Me.txtRenmei1.TabIndex = 6
        Me.txtRenmei1.Text = ""
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 8.0!)
        Me.Label35.Location = New System.Drawing.Point(168, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 16)
        Me.Label35.TabIndex = 122
        Me.Label35.Text = "印刷する"
        '
        'Label34
        '
        Me.Label34.Image = CType(resources.GetObject("Label34.Image"), System.Drawing.Image)
        Me.Label34.Location = New System.Drawing.Point(8, 408)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 24)
        Me.Label34.TabIndex = 120
        '
        'Label33
        '
        Me.Label33.Image = CType(resources.GetObject("Label33.Image"), System.Drawing.Image)
        Me.Label33.Location = New System.Drawing.Point(8, 328)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 24)
        Me.Label33.TabIndex = 119
        '
        'Label32
        '
        Me.Label32.Image = CType(resources.GetObject("Label32.Image"), System.Drawing.Image)
        Me.Label32.Location = New System.Drawing.Point(8, 144)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 24)
        Me.Label32.TabIndex = 118
        '
        'Label31
        '
        Me.Label31.Image = CType(resources.GetObject("Label31.Image"), System.Drawing.Image)
        Me.Label31.Location = New System.Drawing.Point(8, 40)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 24)
        Me.Label31.TabIndex = 117
        '
        'txtJyunjyo
        '
        Me.txtJyunjyo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyunjyo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJyunjyo.Location = New System.Drawing.Point(128, 296)
        Me.txtJyunjyo.Name = "txtJyunjyo"
        Me.txtJyunjyo.Size = New System.Drawing.Size(128, 23)
        Me.txtJyunjyo.TabIndex = 116
        Me.txtJyunjyo.Text = ""
        Me.txtJyunjyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBelSuu1
        '
        Me.lblBelSuu1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBelSuu1.Location = New System.Drawing.Point(8, 296)
        Me.lblBelSuu1.Name = "lblBelSuu1"
        Me.lblBelSuu1.Size = New System.Drawing.Size(128, 24)
        Me.lblBelSuu1.TabIndex = 115
        Me.lblBelSuu1.Text = "回る順番"
        Me.lblBelSuu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GroupBox5.Controls.Add(Me.Koumoku8)
        Me.GroupBox5.Controls.Add(Me.Koumoku9)
        Me.GroupBox5.Controls.Add(Me.Koumoku10)
        Me.GroupBox5.Controls.Add(Me.Koumoku11)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku7)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku8)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku9)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku10)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku11)
        Me.GroupBox5.Controls.Add(Me.Koumoku7)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku2)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku1)
        Me.GroupBox5.Controls.Add(Me.Koumoku5)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku6)
        Me.GroupBox5.Controls.Add(Me.Koumoku4)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku5)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku4)
        Me.GroupBox5.Controls.Add(Me.Koumoku2)
        Me.GroupBox5.Controls.Add(Me.chkKoumoku3)
        Me.GroupBox5.Controls.Add(Me.Koumoku1)
        Me.GroupBox5.Controls.Add(Me.Koumoku6)
        Me.GroupBox5.Controls.Add(Me.Koumoku3)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.GroupBox5.Location = New System.Drawing.Point(640, 168)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(208, 320)
        Me.GroupBox5.TabIndex = 114
        Me.GroupBox5.TabStop = False
        '
        'Koumoku8
        '
        Me.Koumoku8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku8.Location = New System.Drawing.Point(16, 192)
        Me.Koumoku8.Name = "Koumoku8"
        Me.Koumoku8.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku8.TabIndex = 109
        Me.Koumoku8.Text = "項目8"
        Me.Koumoku8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku9
        '
        Me.Koumoku9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku9.Location = New System.Drawing.Point(16, 216)
        Me.Koumoku9.Name = "Koumoku9"
        Me.Koumoku9.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku9.TabIndex = 110
        Me.Koumoku9.Text = "項目9"
        Me.Koumoku9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku10
        '
        Me.Koumoku10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku10.Location = New System.Drawing.Point(16, 240)
        Me.Koumoku10.Name = "Koumoku10"
        Me.Koumoku10.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku10.TabIndex = 111
        Me.Koumoku10.Text = "項目10"
        Me.Koumoku10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Koumoku11
        '
        Me.Koumoku11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku11.Location = New System.Drawing.Point(16, 264)
        Me.Koumoku11.Name = "Koumoku11"
        Me.Koumoku11.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku11.TabIndex = 113
        Me.Koumoku11.Text = "項目11"
        Me.Koumoku11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkKoumoku7
        '
        Me.chkKoumoku7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku7.Location = New System.Drawing.Point(168, 168)
        Me.chkKoumoku7.Name = "chkKoumoku7"
        Me.chkKoumoku7.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku7.TabIndex = 102
        '
        'chkKoumoku8
        '
        Me.chkKoumoku8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku8.Location = New System.Drawing.Point(168, 192)
        Me.chkKoumoku8.Name = "chkKoumoku8"
        Me.chkKoumoku8.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku8.TabIndex = 103
        '
        'chkKoumoku9
        '
        Me.chkKoumoku9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku9.Location = New System.Drawing.Point(168, 216)
        Me.chkKoumoku9.Name = "chkKoumoku9"
        Me.chkKoumoku9.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku9.TabIndex = 104
        '
        'chkKoumoku10
        '
        Me.chkKoumoku10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku10.Location = New System.Drawing.Point(168, 240)
        Me.chkKoumoku10.Name = "chkKoumoku10"
        Me.chkKoumoku10.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku10.TabIndex = 105
        '
        'chkKoumoku11
        '
        Me.chkKoumoku11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku11.Location = New System.Drawing.Point(168, 264)
        Me.chkKoumoku11.Name = "chkKoumoku11"
        Me.chkKoumoku11.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku11.TabIndex = 106
        '
        'Koumoku7
        '
        Me.Koumoku7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Koumoku7.Location = New System.Drawing.Point(16, 168)
        Me.Koumoku7.Name = "Koumoku7"
        Me.Koumoku7.Size = New System.Drawing.Size(152, 23)
        Me.Koumoku7.TabIndex = 108
        Me.Koumoku7.Text = "項目7"
        Me.Koumoku7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkKoumoku2
        '
        Me.chkKoumoku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku2.Location = New System.Drawing.Point(168, 48)
        Me.chkKoumoku2.Name = "chkKoumoku2"
        Me.chkKoumoku2.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku2.TabIndex = 31
        '
        'chkKoumoku1
        '
        Me.chkKoumoku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku1.Location = New System.Drawing.Point(168, 24)
        Me.chkKoumoku1.Name = "chkKoumoku1"
        Me.chkKoumoku1.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku1.TabIndex = 30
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
        'chkKoumoku6
        '
        Me.chkKoumoku6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku6.Location = New System.Drawing.Point(168, 144)
        Me.chkKoumoku6.Name = "chkKoumoku6"
        Me.chkKoumoku6.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku6.TabIndex = 35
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
        'chkKoumoku5
        '
        Me.chkKoumoku5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku5.Location = New System.Drawing.Point(168, 120)
        Me.chkKoumoku5.Name = "chkKoumoku5"
        Me.chkKoumoku5.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku5.TabIndex = 34
        '
        'chkKoumoku4
        '
        Me.chkKoumoku4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku4.Location = New System.Drawing.Point(168, 96)
        Me.chkKoumoku4.Name = "chkKoumoku4"
        Me.chkKoumoku4.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku4.TabIndex = 33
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
        'chkKoumoku3
        '
        Me.chkKoumoku3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkKoumoku3.Location = New System.Drawing.Point(168, 72)
        Me.chkKoumoku3.Name = "chkKoumoku3"
        Me.chkKoumoku3.Size = New System.Drawing.Size(24, 24)
        Me.chkKoumoku3.TabIndex = 32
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
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(16, 288)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(176, 24)
        Me.Label27.TabIndex = 114
        Me.Label27.Text = "項目名は[ユーザー設定]で登録"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDeleteMap
        '
        Me.btnDeleteMap.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDeleteMap.Location = New System.Drawing.Point(704, 496)
        Me.btnDeleteMap.Name = "btnDeleteMap"
        Me.btnDeleteMap.Size = New System.Drawing.Size(72, 24)
        Me.btnDeleteMap.TabIndex = 101
        Me.btnDeleteMap.Text = "URL削除"
        '
        'btnDeleteSendMail
        '
        Me.btnDeleteSendMail.Location = New System.Drawing.Point(536, 216)
        Me.btnDeleteSendMail.Name = "btnDeleteSendMail"
        Me.btnDeleteSendMail.Size = New System.Drawing.Size(72, 24)
        Me.btnDeleteSendMail.TabIndex = 100
        Me.btnDeleteSendMail.Text = "メール削除"
        '
        'lblChizuID
        '
        Me.lblChizuID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChizuID.Location = New System.Drawing.Point(744, 552)
        Me.lblChizuID.Name = "lblChizuID"
        Me.lblChizuID.Size = New System.Drawing.Size(80, 16)
        Me.lblChizuID.TabIndex = 99
        Me.lblChizuID.Text = "lblChizuID"
        Me.lblChizuID.Visible = False
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 496)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(120, 24)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "URL"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSendMail
        '
        Me.btnSendMail.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSendMail.Location = New System.Drawing.Point(456, 216)
        Me.btnSendMail.Name = "btnSendMail"
        Me.btnSendMail.Size = New System.Drawing.Size(80, 24)
        Me.btnSendMail.TabIndex = 97
        Me.btnSendMail.Text = "メール送信"
        '
        'txtMailAddress
        '
        Me.txtMailAddress.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMailAddress.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMailAddress.Location = New System.Drawing.Point(128, 216)
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.Size = New System.Drawing.Size(328, 23)
        Me.txtMailAddress.TabIndex = 21
        Me.txtMailAddress.Text = ""
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.Label28.Location = New System.Drawing.Point(8, 216)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 24)
        Me.Label28.TabIndex = 95
        Me.Label28.Text = "メールアドレス"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMap
        '
        Me.btnMap.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMap.Location = New System.Drawing.Point(632, 496)
        Me.btnMap.Name = "btnMap"
        Me.btnMap.Size = New System.Drawing.Size(72, 24)
        Me.btnMap.TabIndex = 93
        Me.btnMap.Text = "URL表示"
        '
        'txtMapUrl
        '
        Me.txtMapUrl.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMapUrl.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMapUrl.Location = New System.Drawing.Point(128, 496)
        Me.txtMapUrl.Name = "txtMapUrl"
        Me.txtMapUrl.Size = New System.Drawing.Size(504, 23)
        Me.txtMapUrl.TabIndex = 39
        Me.txtMapUrl.Text = ""
        '
        'btnAddGenzai
        '
        Me.btnAddGenzai.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.btnAddGenzai.Location = New System.Drawing.Point(184, 664)
        Me.btnAddGenzai.Name = "btnAddGenzai"
        Me.btnAddGenzai.Size = New System.Drawing.Size(160, 40)
        Me.btnAddGenzai.TabIndex = 46
        Me.btnAddGenzai.Text = "現在帳へ新規登録"
        '
        'btnBikou3
        '
        Me.btnBikou3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBikou3.Location = New System.Drawing.Point(352, 464)
        Me.btnBikou3.Name = "btnBikou3"
        Me.btnBikou3.Size = New System.Drawing.Size(40, 24)
        Me.btnBikou3.TabIndex = 84
        Me.btnBikou3.Text = "呼出"
        '
        'btnBikou2
        '
        Me.btnBikou2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBikou2.Location = New System.Drawing.Point(352, 440)
        Me.btnBikou2.Name = "btnBikou2"
        Me.btnBikou2.Size = New System.Drawing.Size(40, 24)
        Me.btnBikou2.TabIndex = 83
        Me.btnBikou2.Text = "呼出"
        '
        'btnBikou1
        '
        Me.btnBikou1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBikou1.Location = New System.Drawing.Point(352, 416)
        Me.btnBikou1.Name = "btnBikou1"
        Me.btnBikou1.Size = New System.Drawing.Size(40, 24)
        Me.btnBikou1.TabIndex = 82
        Me.btnBikou1.Text = "呼出"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        Me.Label26.Location = New System.Drawing.Point(360, 128)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(96, 24)
        Me.Label26.TabIndex = 81
        Me.Label26.Text = "←15文字まで "
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtYakushoku3
        '
        Me.txtYakushoku3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakushoku3.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtYakushoku3.Location = New System.Drawing.Point(360, 296)
        Me.txtYakushoku3.Multiline = True
        Me.txtYakushoku3.Name = "txtYakushoku3"
        Me.txtYakushoku3.Size = New System.Drawing.Size(152, 24)
        Me.txtYakushoku3.TabIndex = 28
        Me.txtYakushoku3.Text = ""
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(296, 296)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 24)
        Me.Label22.TabIndex = 78
        Me.Label22.Text = "役職3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYakushoku2
        '
        Me.txtYakushoku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakushoku2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtYakushoku2.Location = New System.Drawing.Point(360, 272)
        Me.txtYakushoku2.Multiline = True
        Me.txtYakushoku2.Name = "txtYakushoku2"
        Me.txtYakushoku2.Size = New System.Drawing.Size(152, 24)
        Me.txtYakushoku2.TabIndex = 27
        Me.txtYakushoku2.Text = ""
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(296, 272)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 24)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "役職2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYakushoku1
        '
        Me.txtYakushoku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakushoku1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtYakushoku1.Location = New System.Drawing.Point(360, 248)
        Me.txtYakushoku1.Multiline = True
        Me.txtYakushoku1.Name = "txtYakushoku1"
        Me.txtYakushoku1.Size = New System.Drawing.Size(152, 24)
        Me.txtYakushoku1.TabIndex = 26
        Me.txtYakushoku1.Text = ""
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(296, 248)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 24)
        Me.Label24.TabIndex = 74
        Me.Label24.Text = "役職1"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(16, 608)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 24)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "摘要2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtMemo3
        '
        Me.txtMemo3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMemo3.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtMemo3.Location = New System.Drawing.Point(128, 608)
        Me.txtMemo3.Multiline = True
        Me.txtMemo3.Name = "txtMemo3"
        Me.txtMemo3.Size = New System.Drawing.Size(616, 40)
        Me.txtMemo3.TabIndex = 42
        Me.txtMemo3.Text = ""
        '
        'txtBikou3
        '
        Me.txtBikou3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBikou3.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtBikou3.Location = New System.Drawing.Point(128, 464)
        Me.txtBikou3.Multiline = True
        Me.txtBikou3.Name = "txtBikou3"
        Me.txtBikou3.Size = New System.Drawing.Size(224, 24)
        Me.txtBikou3.TabIndex = 38
        Me.txtBikou3.Text = ""
        '
        'Bikou3
        '
        Me.Bikou3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bikou3.Location = New System.Drawing.Point(8, 464)
        Me.Bikou3.Name = "Bikou3"
        Me.Bikou3.Size = New System.Drawing.Size(120, 24)
        Me.Bikou3.TabIndex = 70
        Me.Bikou3.Text = "備考3"
        Me.Bikou3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBikou2
        '
        Me.txtBikou2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBikou2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtBikou2.Location = New System.Drawing.Point(128, 440)
        Me.txtBikou2.Multiline = True
        Me.txtBikou2.Name = "txtBikou2"
        Me.txtBikou2.Size = New System.Drawing.Size(224, 24)
        Me.txtBikou2.TabIndex = 37
        Me.txtBikou2.Text = ""
        '
        'Bikou2
        '
        Me.Bikou2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bikou2.Location = New System.Drawing.Point(8, 440)
        Me.Bikou2.Name = "Bikou2"
        Me.Bikou2.Size = New System.Drawing.Size(120, 24)
        Me.Bikou2.TabIndex = 68
        Me.Bikou2.Text = "備考2"
        Me.Bikou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBikou1
        '
        Me.txtBikou1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBikou1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtBikou1.Location = New System.Drawing.Point(128, 416)
        Me.txtBikou1.Multiline = True
        Me.txtBikou1.Name = "txtBikou1"
        Me.txtBikou1.Size = New System.Drawing.Size(224, 24)
        Me.txtBikou1.TabIndex = 36
        Me.txtBikou1.Text = ""
        '
        'Bikou1
        '
        Me.Bikou1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bikou1.Location = New System.Drawing.Point(16, 416)
        Me.Bikou1.Name = "Bikou1"
        Me.Bikou1.Size = New System.Drawing.Size(112, 24)
        Me.Bikou1.TabIndex = 66
        Me.Bikou1.Text = "備考1"
        Me.Bikou1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(16, 568)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 24)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "摘要1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 528)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 24)
        Me.Label19.TabIndex = 64
        Me.Label19.Text = "メモ"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtMemo2
        '
        Me.txtMemo2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMemo2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtMemo2.Location = New System.Drawing.Point(128, 568)
        Me.txtMemo2.Multiline = True
        Me.txtMemo2.Name = "txtMemo2"
        Me.txtMemo2.Size = New System.Drawing.Size(616, 40)
        Me.txtMemo2.TabIndex = 41
        Me.txtMemo2.Text = ""
        '
        'txtMemo1
        '
        Me.txtMemo1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMemo1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtMemo1.Location = New System.Drawing.Point(128, 528)
        Me.txtMemo1.Multiline = True
        Me.txtMemo1.Name = "txtMemo1"
        Me.txtMemo1.Size = New System.Drawing.Size(616, 40)
        Me.txtMemo1.TabIndex = 40
        Me.txtMemo1.Text = ""
        '
        'cmbJapanYear
        '
        Me.cmbJapanYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbJapanYear.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbJapanYear.Items.AddRange(New Object() {"明治", "大正", "昭和", "平成"})
        Me.cmbJapanYear.Location = New System.Drawing.Point(544, 328)
        Me.cmbJapanYear.Name = "cmbJapanYear"
        Me.cmbJapanYear.Size = New System.Drawing.Size(24, 24)
        Me.cmbJapanYear.TabIndex = 8
        Me.cmbJapanYear.Visible = False
        '
        'txtBDay
        '
        Me.txtBDay.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBDay.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBDay.Location = New System.Drawing.Point(544, 256)
        Me.txtBDay.Name = "txtBDay"
        Me.txtBDay.Size = New System.Drawing.Size(72, 23)
        Me.txtBDay.TabIndex = 11
        Me.txtBDay.Text = ""
        Me.txtBDay.Visible = False
        '
        'txtBMonth
        '
        Me.txtBMonth.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBMonth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBMonth.Location = New System.Drawing.Point(544, 280)
        Me.txtBMonth.Name = "txtBMonth"
        Me.txtBMonth.Size = New System.Drawing.Size(72, 23)
        Me.txtBMonth.TabIndex = 10
        Me.txtBMonth.Text = ""
        Me.txtBMonth.Visible = False
        '
        'lblAcreCD
        '
        Me.lblAcreCD.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAcreCD.Location = New System.Drawing.Point(752, 600)
        Me.lblAcreCD.Name = "lblAcreCD"
        Me.lblAcreCD.Size = New System.Drawing.Size(72, 24)
        Me.lblAcreCD.TabIndex = 46
        Me.lblAcreCD.Text = "AcreCD"
        Me.lblAcreCD.Visible = False
        '
        'lblAssortmentID
        '
        Me.lblAssortmentID.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAssortmentID.Location = New System.Drawing.Point(744, 568)
        Me.lblAssortmentID.Name = "lblAssortmentID"
        Me.lblAssortmentID.Size = New System.Drawing.Size(112, 24)
        Me.lblAssortmentID.TabIndex = 45
        Me.lblAssortmentID.Text = "AssortmentID"
        Me.lblAssortmentID.Visible = False
        '
        'lblSectionCD
        '
        Me.lblSectionCD.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSectionCD.Location = New System.Drawing.Point(744, 624)
        Me.lblSectionCD.Name = "lblSectionCD"
        Me.lblSectionCD.Size = New System.Drawing.Size(80, 24)
        Me.lblSectionCD.TabIndex = 44
        Me.lblSectionCD.Text = "SectionCD"
        Me.lblSectionCD.Visible = False
        '
        'btnEnd
        '
        Me.btnEnd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEnd.Location = New System.Drawing.Point(632, 664)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(152, 40)
        Me.btnEnd.TabIndex = 48
        Me.btnEnd.Text = "登録しないで終了"
        '
        'btnRegister
        '
        Me.btnRegister.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(344, 664)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(136, 40)
        Me.btnRegister.TabIndex = 45
        Me.btnRegister.Text = "登録して終了"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(64, 664)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(120, 40)
        Me.btnDelete.TabIndex = 44
        Me.btnDelete.Text = "家情報削除"
        '
        'btnNextRegister
        '
        Me.btnNextRegister.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNextRegister.Location = New System.Drawing.Point(480, 664)
        Me.btnNextRegister.Name = "btnNextRegister"
        Me.btnNextRegister.Size = New System.Drawing.Size(152, 40)
        Me.btnNextRegister.TabIndex = 43
        Me.btnNextRegister.Text = "登録して次を入力"
        '
        'btnAddressCode
        '
        Me.btnAddressCode.Font = New System.Drawing.Font("MS UI Gothic", 10.5!)
        Me.btnAddressCode.Location = New System.Drawing.Point(336, 88)
        Me.btnAddressCode.Name = "btnAddressCode"
        Me.btnAddressCode.Size = New System.Drawing.Size(120, 32)
        Me.btnAddressCode.TabIndex = 14
        Me.btnAddressCode.Text = "住所から〒を検索"
        '
        'btnPostalCode
        '
        Me.btnPostalCode.Font = New System.Drawing.Font("MS UI Gothic", 10.5!)
        Me.btnPostalCode.Location = New System.Drawing.Point(216, 88)
        Me.btnPostalCode.Name = "btnPostalCode"
        Me.btnPostalCode.Size = New System.Drawing.Size(120, 32)
        Me.btnPostalCode.TabIndex = 13
        Me.btnPostalCode.Text = "〒から住所を表示"
        '
        'txtYagou
        '
        Me.txtYagou.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYagou.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtYagou.Location = New System.Drawing.Point(360, 192)
        Me.txtYagou.Multiline = True
        Me.txtYagou.Name = "txtYagou"
        Me.txtYagou.Size = New System.Drawing.Size(248, 24)
        Me.txtYagou.TabIndex = 19
        Me.txtYagou.Text = ""
        '
        'txtTeraFee
        '
        Me.txtTeraFee.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTeraFee.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTeraFee.Location = New System.Drawing.Point(360, 352)
        Me.txtTeraFee.Name = "txtTeraFee"
        Me.txtTeraFee.Size = New System.Drawing.Size(152, 23)
        Me.txtTeraFee.TabIndex = 29
        Me.txtTeraFee.Text = ""
        Me.txtTeraFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAcreFee
        '
        Me.txtAcreFee.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAcreFee.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAcreFee.Location = New System.Drawing.Point(128, 352)
        Me.txtAcreFee.Name = "txtAcreFee"
        Me.txtAcreFee.Size = New System.Drawing.Size(128, 23)
        Me.txtAcreFee.TabIndex = 25
        Me.txtAcreFee.Text = ""
        Me.txtAcreFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAcreName
        '
        Me.txtAcreName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAcreName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtAcreName.Location = New System.Drawing.Point(128, 328)
        Me.txtAcreName.Name = "txtAcreName"
        Me.txtAcreName.Size = New System.Drawing.Size(128, 23)
        Me.txtAcreName.TabIndex = 24
        Me.txtAcreName.Text = ""
        '
        'txtBYear
        '
        Me.txtBYear.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBYear.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBYear.Location = New System.Drawing.Point(544, 304)
        Me.txtBYear.Name = "txtBYear"
        Me.txtBYear.Size = New System.Drawing.Size(72, 23)
        Me.txtBYear.TabIndex = 9
        Me.txtBYear.Text = ""
        Me.txtBYear.Visible = False
        '
        'txtSectionName
        '
        Me.txtSectionName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSectionName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSectionName.Location = New System.Drawing.Point(128, 272)
        Me.txtSectionName.Name = "txtSectionName"
        Me.txtSectionName.Size = New System.Drawing.Size(128, 23)
        Me.txtSectionName.TabIndex = 23
        Me.txtSectionName.Text = ""
        '
        'txtAssortment
        '
        Me.txtAssortment.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAssortment.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtAssortment.Location = New System.Drawing.Point(128, 248)
        Me.txtAssortment.Name = "txtAssortment"
        Me.txtAssortment.Size = New System.Drawing.Size(128, 23)
        Me.txtAssortment.TabIndex = 22
        Me.txtAssortment.Text = ""
        '
        'txtPTelephone
        '
        Me.txtPTelephone.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPTelephone.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPTelephone.Location = New System.Drawing.Point(128, 192)
        Me.txtPTelephone.Name = "txtPTelephone"
        Me.txtPTelephone.Size = New System.Drawing.Size(128, 23)
        Me.txtPTelephone.TabIndex = 20
        Me.txtPTelephone.Text = ""
        '
        'txtTelephone
        '
        Me.txtTelephone.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTelephone.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTelephone.Location = New System.Drawing.Point(128, 168)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(128, 23)
        Me.txtTelephone.TabIndex = 17
        Me.txtTelephone.Text = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtAddress2.Location = New System.Drawing.Point(128, 144)
        Me.txtAddress2.MaxLength = 30
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(224, 23)
        Me.txtAddress2.TabIndex = 16
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtAddress1.Location = New System.Drawing.Point(128, 120)
        Me.txtAddress1.MaxLength = 30
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(224, 23)
        Me.txtAddress1.TabIndex = 15
        Me.txtAddress1.Text = "１２３４５６７８９０１２３４５"
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPostalCode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPostalCode.Location = New System.Drawing.Point(128, 96)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(88, 23)
        Me.txtPostalCode.TabIndex = 12
        Me.txtPostalCode.Text = ""
        '
        'cmbSex
        '
        Me.cmbSex.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSex.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmbSex.Items.AddRange(New Object() {"男", "女"})
        Me.cmbSex.Location = New System.Drawing.Point(568, 328)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Size = New System.Drawing.Size(24, 24)
        Me.cmbSex.TabIndex = 7
        Me.cmbSex.Text = "男"
        Me.cmbSex.Visible = False
        '
        'txtNameKana
        '
        Me.txtNameKana.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNameKana.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtNameKana.Location = New System.Drawing.Point(264, 40)
        Me.txtNameKana.Name = "txtNameKana"
        Me.txtNameKana.Size = New System.Drawing.Size(128, 23)
        Me.txtNameKana.TabIndex = 4
        Me.txtNameKana.Text = ""
        '
        'txtFamilyNameKana
        '
        Me.txtFamilyNameKana.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFamilyNameKana.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtFamilyNameKana.Location = New System.Drawing.Point(128, 40)
        Me.txtFamilyNameKana.Name = "txtFamilyNameKana"
        Me.txtFamilyNameKana.Size = New System.Drawing.Size(128, 23)
        Me.txtFamilyNameKana.TabIndex = 3
        Me.txtFamilyNameKana.Text = ""
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtName.Location = New System.Drawing.Point(264, 16)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(128, 23)
        Me.txtName.TabIndex = 2
        Me.txtName.Text = ""
        '
        'txtFamilyName
        '
        Me.txtFamilyName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFamilyName.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtFamilyName.Location = New System.Drawing.Point(128, 16)
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.Size = New System.Drawing.Size(128, 23)
        Me.txtFamilyName.TabIndex = 1
        Me.txtFamilyName.Text = ""
        '
        'txtHouseNo
        '
        Me.txtHouseNo.Enabled = False
        Me.txtHouseNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHouseNo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHouseNo.Location = New System.Drawing.Point(400, 16)
        Me.txtHouseNo.Name = "txtHouseNo"
        Me.txtHouseNo.Size = New System.Drawing.Size(104, 23)
        Me.txtHouseNo.TabIndex = 17
        Me.txtHouseNo.Text = ""
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(256, 192)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 24)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "屋号等"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(248, 352)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 24)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "護持会費"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBochikanri
        '
        Me.lblBochikanri.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBochikanri.Location = New System.Drawing.Point(8, 352)
        Me.lblBochikanri.Name = "lblBochikanri"
        Me.lblBochikanri.Size = New System.Drawing.Size(128, 24)
        Me.lblBochikanri.TabIndex = 14
        Me.lblBochikanri.Text = "墓地管理費"
        Me.lblBochikanri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBochi
        '
        Me.lblBochi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBochi.Location = New System.Drawing.Point(8, 328)
        Me.lblBochi.Name = "lblBochi"
        Me.lblBochi.Size = New System.Drawing.Size(128, 24)
        Me.lblBochi.TabIndex = 13
        Me.lblBochi.Text = "墓地名"
        Me.lblBochi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBelChiku
        '
        Me.lblBelChiku.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBelChiku.Location = New System.Drawing.Point(8, 272)
        Me.lblBelChiku.Name = "lblBelChiku"
        Me.lblBelChiku.Size = New System.Drawing.Size(128, 24)
        Me.lblBelChiku.TabIndex = 11
        Me.lblBelChiku.Text = "地区名"
        Me.lblBelChiku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 248)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 24)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "種別名"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 24)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "携帯番号"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(256, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "FAX番号"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "住所"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 24)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "電話番号"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "郵便番号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "フリガナ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "世帯主名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(648, 672)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(176, 24)
        Me.CheckBox1.TabIndex = 32
        Me.CheckBox1.Text = "郵便番号取得時のハイフンあり"
        Me.CheckBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(112, 736)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 32)
        Me.Button2.TabIndex = 54
        Me.Button2.Text = "Read"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(168, 736)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 32)
        Me.Button3.TabIndex = 55
        Me.Button3.Text = "ReadDialog"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(40, 736)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 32)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Find"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(904, 32)
        Me.TextBox1.MaxLength = 8
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(72, 19)
        Me.TextBox1.TabIndex = 20
        Me.TextBox1.Text = ""
        '
        'TextBox9
        '
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox9.Location = New System.Drawing.Point(896, 200)
        Me.TextBox9.MaxLength = 80
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(144, 19)
        Me.TextBox9.TabIndex = 27
        Me.TextBox9.Text = ""
        '
        'TextBox8
        '
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox8.Location = New System.Drawing.Point(896, 176)
        Me.TextBox8.MaxLength = 80
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(144, 19)
        Me.TextBox8.TabIndex = 26
        Me.TextBox8.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox6.Location = New System.Drawing.Point(896, 128)
        Me.TextBox6.MaxLength = 30
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(144, 19)
        Me.TextBox6.TabIndex = 24
        Me.TextBox6.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox4.Location = New System.Drawing.Point(896, 80)
        Me.TextBox4.MaxLength = 8
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(144, 19)
        Me.TextBox4.TabIndex = 22
        Me.TextBox4.Text = ""
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox7.Location = New System.Drawing.Point(896, 152)
        Me.TextBox7.MaxLength = 80
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(144, 19)
        Me.TextBox7.TabIndex = 25
        Me.TextBox7.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox5.Location = New System.Drawing.Point(896, 104)
        Me.TextBox5.MaxLength = 30
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(144, 19)
        Me.TextBox5.TabIndex = 23
        Me.TextBox5.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox3.Location = New System.Drawing.Point(888, 56)
        Me.TextBox3.MaxLength = 8
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(144, 19)
        Me.TextBox3.TabIndex = 21
        Me.TextBox3.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(896, 8)
        Me.TextBox2.MaxLength = 8
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(72, 19)
        Me.TextBox2.TabIndex = 19
        Me.TextBox2.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton16)
        Me.GroupBox4.Controls.Add(Me.RadioButton15)
        Me.GroupBox4.Controls.Add(Me.RadioButton14)
        Me.GroupBox4.Location = New System.Drawing.Point(896, 448)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(240, 40)
        Me.GroupBox4.TabIndex = 31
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
        Me.GroupBox3.Location = New System.Drawing.Point(896, 344)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox3.TabIndex = 30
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
        Me.GroupBox2.Location = New System.Drawing.Point(896, 296)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 40)
        Me.GroupBox2.TabIndex = 29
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
        Me.GroupBox1.Location = New System.Drawing.Point(896, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 40)
        Me.GroupBox1.TabIndex = 28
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
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(904, 496)
        Me.TextBox22.MaxLength = 8
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(72, 19)
        Me.TextBox22.TabIndex = 56
        Me.TextBox22.Text = ""
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(888, 664)
        Me.TextBox18.MaxLength = 80
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(168, 19)
        Me.TextBox18.TabIndex = 63
        Me.TextBox18.Text = ""
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(880, 688)
        Me.TextBox19.MaxLength = 80
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(296, 19)
        Me.TextBox19.TabIndex = 64
        Me.TextBox19.Text = ""
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(888, 616)
        Me.TextBox15.MaxLength = 30
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(168, 19)
        Me.TextBox15.TabIndex = 60
        Me.TextBox15.Text = ""
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(888, 640)
        Me.TextBox17.MaxLength = 80
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(168, 19)
        Me.TextBox17.TabIndex = 62
        Me.TextBox17.Text = ""
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(888, 592)
        Me.TextBox13.MaxLength = 8
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 19)
        Me.TextBox13.TabIndex = 58
        Me.TextBox13.Text = ""
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(896, 568)
        Me.TextBox16.MaxLength = 80
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(168, 19)
        Me.TextBox16.TabIndex = 61
        Me.TextBox16.Text = ""
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(896, 544)
        Me.TextBox14.MaxLength = 30
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(168, 19)
        Me.TextBox14.TabIndex = 59
        Me.TextBox14.Text = ""
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(904, 520)
        Me.TextBox12.MaxLength = 8
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(120, 19)
        Me.TextBox12.TabIndex = 57
        Me.TextBox12.Text = ""
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(904, 224)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(176, 24)
        Me.CheckBox2.TabIndex = 65
        Me.CheckBox2.Text = "郵便番号取得時のハイフンあり"
        '
        'txtKingaku1
        '
        Me.txtKingaku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKingaku1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku1.Location = New System.Drawing.Point(504, 416)
        Me.txtKingaku1.Name = "txtKingaku1"
        Me.txtKingaku1.Size = New System.Drawing.Size(112, 23)
        Me.txtKingaku1.TabIndex = 133
        Me.txtKingaku1.Text = ""
        Me.txtKingaku1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBKingaku1
        '
        Me.lblBKingaku1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBKingaku1.Location = New System.Drawing.Point(392, 416)
        Me.lblBKingaku1.Name = "lblBKingaku1"
        Me.lblBKingaku1.Size = New System.Drawing.Size(112, 24)
        Me.lblBKingaku1.TabIndex = 132
        Me.lblBKingaku1.Text = "護持会費"
        Me.lblBKingaku1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKingaku2
        '
        Me.txtKingaku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKingaku2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKingaku2.Location = New System.Drawing.Point(504, 440)
        Me.txtKingaku2.Name = "txtKingaku2"
        Me.txtKingaku2.Size = New System.Drawing.Size(112, 23)
        Me.txtKingaku2.TabIndex = 135
        Me.txtKingaku2.Text = ""
        Me.txtKingaku2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBKingaku2
        '
        Me.lblBKingaku2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBKingaku2.Location = New System.Drawing.Point(392, 440)
        Me.lblBKingaku2.Name = "lblBKingaku2"
        Me.lblBKingaku2.Size = New System.Drawing.Size(112, 24)
        Me.lblBKingaku2.TabIndex = 134
        Me.lblBKingaku2.Text = "護持会費"
        Me.lblBKingaku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmBelcho3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(872, 717)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBelcho3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "世帯主詳細情報"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
