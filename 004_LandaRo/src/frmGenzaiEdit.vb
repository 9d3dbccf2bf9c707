Partial Public Class frmGenzaiEdit
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' These fields are WithEvents, so a Handles clause on any of them is attached again whenever
    ''' the field is reassigned. Renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents Koumoku1 As System.Windows.Forms.Label
    ''' <summary>
    ''' These fields are Friend, so any code in the same assembly can read or change these controls
    ''' directly. Renaming or removing one can therefore break other forms as well as this class.
    ''' </summary>
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The birth date is split across an era combo box and separate year, month and day text boxes.
    ''' Each holds free text, so nothing here limits the values to numbers or valid ranges.
    ''' </summary>
    Friend WithEvents cmbJapanYear As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The year box is declared further down, away from the month and day boxes. Field declaration
    ''' order has no effect on position or tab order, so the three boxes need not sit together here.
    ''' </summary>
    Friend WithEvents txtBDay As System.Windows.Forms.TextBox
    Friend WithEvents txtBMonth As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each of these buttons does something only if a handler is attached to its Click event.
    ''' Moving a button to another field name leaves any handler that names the old field
    ''' unattached.
    ''' </summary>
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnAddressCode As System.Windows.Forms.Button
    Friend WithEvents btnPostalCode As System.Windows.Forms.Button
    Friend WithEvents txtBYear As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The section name is an editable TextBox, but the matching lblSectionCD is a Label. Its text
    ''' can only be changed by code, not by the user.
    ''' </summary>
    Friend WithEvents txtSectionName As System.Windows.Forms.TextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents txtNameKana As System.Windows.Forms.TextBox
    Friend WithEvents txtFamilyNameKana As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBuddhist As System.Windows.Forms.Button
    Friend WithEvents txtBikou2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBikou1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' lblHoumyou is a Label, so it only displays a value and gives the user no way to type one.
    ''' </summary>
    Friend WithEvents lblHoumyou As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtZokugara and lstZokugara share a name stem, but nothing in this declaration links them.
    ''' Choosing an item in the list box leaves the text box unchanged unless a handler copies the
    ''' selection across.
    ''' </summary>
    Friend WithEvents txtZokugara As System.Windows.Forms.TextBox
    Friend WithEvents lstZokugara As System.Windows.Forms.ListBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button4 is named only by number. Its purpose shows only from its Text and any handler wired
    ''' to it.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents btnSelectHuman As System.Windows.Forms.Button
    ''' <summary>
    ''' txtID is a Label, not a TextBox, so the user cannot edit it; only code can set its text.
    ''' </summary>
    Friend WithEvents txtID As System.Windows.Forms.Label
    ''' <summary>
    ''' The house number and, further down, the danka number are plain TextBoxes. They accept any
    ''' characters, not only digits.
    ''' </summary>
    Friend WithEvents txtHouseNo As System.Windows.Forms.TextBox
    Friend WithEvents lblSectionCD As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox with the default DropDown style lets the user type text that is not in its item
    ''' list. Reading SelectedIndex alone can then return -1 while Text is not empty.
    ''' </summary>
    Friend WithEvents cmbSeibetsu As System.Windows.Forms.ComboBox
    Friend WithEvents txtSeizenKaimyou As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The Koumoku7 to Koumoku9 check boxes are matched to their labels by number, so keep the
    ''' numbers in step when adding or removing one.
    ''' </summary>
    Friend WithEvents chkKoumoku9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku7 As System.Windows.Forms.CheckBox
    Friend WithEvents Koumoku8 As System.Windows.Forms.Label
    Friend WithEvents Koumoku9 As System.Windows.Forms.Label
    Friend WithEvents Koumoku7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Age and, further down, txtEto are ordinary text boxes rather than computed displays. Their
    ''' text can disagree with the birth date fields unless code refills them.
    ''' </summary>
    Friend WithEvents txtNenrei As System.Windows.Forms.TextBox
    Friend WithEvents txtSetainushi As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckBox1 and CheckBox2 are named only by number. Their meaning comes from their Text and
    ''' any handlers, not from these declarations.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckKana As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents btnMan As System.Windows.Forms.Button
    Friend WithEvents btnKazoe As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkKoumoku1 to chkKoumoku6 pair with the Koumoku1 to Koumoku6 labels by number, the same way
    ''' as 7 to 9. Koumoku1 is declared at the top of the region, apart from the others.
    ''' </summary>
    Friend WithEvents chkKoumoku3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku1 As System.Windows.Forms.CheckBox
    Friend WithEvents Koumoku3 As System.Windows.Forms.Label
    Friend WithEvents Koumoku2 As System.Windows.Forms.Label
    Friend WithEvents Koumoku5 As System.Windows.Forms.Label
    Friend WithEvents Koumoku6 As System.Windows.Forms.Label
    Friend WithEvents Koumoku4 As System.Windows.Forms.Label
    Friend WithEvents chkKoumoku6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDankaNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDankaNo As System.Windows.Forms.Label
    Friend WithEvents txtEto As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnBikou2 As System.Windows.Forms.Button
    Friend WithEvents btnBikou1 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSetainushiName As System.Windows.Forms.Label
    Friend WithEvents btnYakushoku2 As System.Windows.Forms.Button
    Friend WithEvents btnYakushoku1 As System.Windows.Forms.Button
    Friend WithEvents txtHholderName As System.Windows.Forms.TextBox
    Friend WithEvents txtFamilyName As System.Windows.Forms.TextBox
    Friend WithEvents txtSeizenKaimyouKana As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtYakushoku2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtYakushoku1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Bikou2 As System.Windows.Forms.Label
    Friend WithEvents Bikou1 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnRegister and btnNextRegister are separate buttons with separate Click events. Each needs
    ''' its own handler, or one handler listing both in its Handles clause.
    ''' </summary>
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents btnNextRegister As System.Windows.Forms.Button
    ''' <summary>
    ''' The TextBox numbers run from 1 to 22 but skip 10, 11, 20 and 21. The numbers therefore
    ''' neither count the boxes nor give their screen order.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A RadioButton with AutoCheck on clears only the other radio buttons in its own parent
    ''' container. The group box each button is placed in decides which choices exclude each other.
    ''' Declaring a button next to a GroupBox field does not place it there.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' RadioButton0 through RadioButton16 are numbered without regard to their groups. Code that
    ''' picks a choice from these numbers must know which group box holds each button.
    ''' </summary>
    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents btnSetaiEdit As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' MyBase.New runs the Form constructor first, so the base form exists before
    ''' InitializeComponent runs. Until something assigns them, the control fields above are
    ''' Nothing, so code that touches a control must come after it has been created.
    ''' </summary>
    Public Sub New()
        ' Code added to this constructor that reads or sets a control should follow this call.
        ' Placed before it, the field would still be Nothing and the access would throw a
        ' NullReferenceException.
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
