Imports System.Data.SqlClient

Partial Public Class frmBelcho3
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Declaration order here has no effect on layout or tab order. Friend lets any code in the
    ''' same assembly reach these controls directly. Renaming a field breaks those references and
    ''' any Handles clause that names it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three RadioButton fields below are independent declarations. Mutual exclusion between
    ''' radio buttons comes only from sharing one parent container while AutoCheck is on, so
    ''' checking one clears the others in that same container and no other.
    ''' </summary>
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton0 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The numbers in these TextBox names are not in sequence. Nothing in a declaration ties a
    ''' field's name to its on-screen position or tab order, so locate a control by its field name
    ''' rather than by its number.
    ''' </summary>
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Checked is a Boolean, while CheckState also allows Indeterminate when ThreeState is on. Code
    ''' that tests only Checked treats Indeterminate as checked.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each KoumokuN label and the matching chkKoumokuN check box are linked only by their
    ''' numbering. No declaration connects them, so renumbering one does not update the other.
    ''' </summary>
    Friend WithEvents Koumoku1 As System.Windows.Forms.Label
    Friend WithEvents Koumoku2 As System.Windows.Forms.Label
    Friend WithEvents Koumoku3 As System.Windows.Forms.Label
    Friend WithEvents Koumoku4 As System.Windows.Forms.Label
    Friend WithEvents Koumoku6 As System.Windows.Forms.Label
    Friend WithEvents Koumoku5 As System.Windows.Forms.Label
    Friend WithEvents chkKoumoku6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each of these TextBox fields exposes its contents only as a String in Text. An empty box
    ''' yields a zero-length string rather than Nothing.
    ''' </summary>
    Friend WithEvents txtMemo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtYagou As System.Windows.Forms.TextBox
    Friend WithEvents txtBikou1 As System.Windows.Forms.TextBox
    Friend WithEvents Bikou1 As System.Windows.Forms.Label
    Friend WithEvents txtBikou2 As System.Windows.Forms.TextBox
    Friend WithEvents Bikou2 As System.Windows.Forms.Label
    Friend WithEvents txtBikou3 As System.Windows.Forms.TextBox
    Friend WithEvents Bikou3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtMemo3 As System.Windows.Forms.TextBox
    Friend WithEvents txtYakushoku3 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtYakushoku2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtYakushoku1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Button does nothing on its own when clicked. Its Click event reaches code only through a
    ''' Handles clause, which needs this WithEvents field, or through AddHandler.
    ''' </summary>
    Friend WithEvents btnBikou3 As System.Windows.Forms.Button
    Friend WithEvents btnBikou2 As System.Windows.Forms.Button
    Friend WithEvents btnBikou1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Every field here is declared WithEvents, so each is a property behind the scenes. Assigning
    ''' it runs that property's setter rather than a plain field store.
    ''' </summary>
    Friend WithEvents btnAddGenzai As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtMapUrl As System.Windows.Forms.TextBox
    Friend WithEvents btnMap As System.Windows.Forms.Button
    Friend WithEvents txtMailAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnSendMail As System.Windows.Forms.Button
    Friend WithEvents lblChizuID As System.Windows.Forms.Label
    ''' <summary>
    ''' Because these fields are WithEvents, assigning another Button to one moves any Handles-bound
    ''' handlers to the new control. Setting it to Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents btnNextRegister As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkKoumoku11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkKoumoku10 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A Panel is a container. Hiding, disabling or moving it does the same to every control placed
    ''' inside it, whatever their own Visible and Enabled values are.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndex is -1 when no item is chosen. With the DropDown style the user can type text
    ''' that matches no item, so Text and SelectedItem can disagree. Read the property that fits the
    ''' combo's style.
    ''' </summary>
    Friend WithEvents cmbJapanYear As System.Windows.Forms.ComboBox
    Friend WithEvents txtBDay As System.Windows.Forms.TextBox
    Friend WithEvents txtBMonth As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Label text cannot be edited by the user, but it is still a String. Numeric use needs
    ''' parsing, and an empty label fails a strict conversion such as Integer.Parse.
    ''' </summary>
    Friend WithEvents lblAcreCD As System.Windows.Forms.Label
    Friend WithEvents lblAssortmentID As System.Windows.Forms.Label
    Friend WithEvents lblSectionCD As System.Windows.Forms.Label
    ''' <summary>
    ''' These buttons share no handler through their declarations. Which code runs on a click
    ''' depends entirely on the Handles clauses that name each field.
    ''' </summary>
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnAddressCode As System.Windows.Forms.Button
    Friend WithEvents btnPostalCode As System.Windows.Forms.Button
    ''' <summary>
    ''' Fee-named boxes still hold free text. Arithmetic needs a conversion that can fail on blanks,
    ''' spaces or full-width digits, so check the value with TryParse before using it.
    ''' </summary>
    Friend WithEvents txtTeraFee As System.Windows.Forms.TextBox
    Friend WithEvents txtAcreFee As System.Windows.Forms.TextBox
    Friend WithEvents txtAcreName As System.Windows.Forms.TextBox
    Friend WithEvents txtBYear As System.Windows.Forms.TextBox
    Friend WithEvents txtSectionName As System.Windows.Forms.TextBox
    Friend WithEvents txtAssortment As System.Windows.Forms.TextBox
    Friend WithEvents txtPTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The same SelectedIndex rule of -1 for no choice applies here. A blank or typed-in entry must
    ''' be handled before the value is used.
    ''' </summary>
    Friend WithEvents cmbSex As System.Windows.Forms.ComboBox
    Friend WithEvents txtNameKana As System.Windows.Forms.TextBox
    Friend WithEvents txtFamilyNameKana As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtFamilyName As System.Windows.Forms.TextBox
    Friend WithEvents txtHouseNo As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox1 and CheckBox2 are separate controls. Checking one never changes the other unless a
    ''' handler does so.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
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
    ''' RadioButton14 to RadioButton16 are exclusive only among siblings in one container. If they
    ''' sit in a different container from RadioButton5 to RadioButton13, the two sets keep
    ''' independent selections.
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
    ''' <summary>
    ''' RadioButton3 and RadioButton4 follow the same container rule. A radio button alone in its
    ''' container can be checked but cannot be cleared by clicking it again.
    ''' </summary>
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
#End Region

    ''' <summary>
    ''' Until something assigns them, every WithEvents field above holds Nothing. Any code that
    ''' reads or changes a control belongs after the InitializeComponent call, or it raises
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        ' In Visual Basic, MyBase.New must be the first statement of a constructor. It builds the
        ' base Form before any member of this class is set up.
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
