''' <summary>
''' Holds application-wide state in public module variables: fixed install paths, values carried
''' between registration steps, and shared OleDb connection fields. SetOleDbconnection assigns the
''' connection fields and closes them. EchoFileName is looked up from the settings on each read. A
''' second module, ModuleData, holds the field values kept for a new registration.
''' </summary>
Friend Module Module1
    'INIファイルの読込み・ 書込
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
         (ByVal lpApplicationName As String, _
          ByVal lpKeyName As String, _
          ByVal lpString As String, _
          ByVal lpFileName As String) As Integer
    Public ReferenceText As String
    Public FormName As String
    Public FormName2 As String
    Public KB As Boolean
    Public ID As Long
    Public SearchMstNo As Long
    Public SelectSortBeliever As String
    Public SelectSortGenzai As String
    Public OldNewBelieverNew As Boolean '新旧区分-新:True, 旧:False
    ''' <summary>
    ''' Fixed install locations under C:\JalribexEcho, independent of where the executable runs from;
    ''' GetAppPath gives the latter.
    ''' </summary>
    Public MainPath As String = "C:\JalribexEcho"
    Public ReportsPath As String = "C:\JalribexEcho\Reports"
    Public ReportsXMLPath As String = "C:\JalribexEcho\bin\Reports"
    Public tdbXMLPath As String = "C:\JalribexEcho\xml"
    Public ImagesPath As String = "C:\JalribexEcho\images"
    Public ReportsXlsPath As String = "C:\JalribexEcho\xls"
    '現在登録Call用の変数
    Public GHouseNo As String
    Public GSetainushi As String
    Public GPostalCode As String
    Public GAddress1 As String
    Public GAddress2 As String
    Public GTelephone As String
    Public GSectionCD As String
    Public GSectionName As String
    Public GFamilyName As String
    Public GFamilyNameKana As String
    Public GName As String
    Public GSetainushiName As String
    ''' <summary>
    ''' ModuleData declares its own UpdateKB; the two are separate variables, so code must qualify
    ''' the one it means.
    ''' </summary>
    Public UpdateKB As Boolean
    '信徒異動登録への送り値
    ''' <summary>
    ''' The Echo database that the EchoFileName setting of JalribexEcho.ini names.
    ''' </summary>
    Public ReadOnly Property EchoFileName As String
        Get
            ' The value is read from Ini_InitialValues, not IniJalribex_InitialValues, each time
            ' the property is used. CommandDataSet falls back to this file for unknown database
            ' names.
            Return InitialValues.Ini_InitialValues("EchoFileName")
        End Get
    End Property
    Public AtenaFileName As String
    Public MSummary As Boolean
    ''' <summary>
    ''' SetOleDbconnection.ConnectionText fills objOleDbconnection, GOleDbconnection and
    ''' AtenaOleDbconnection by database name, but does not open them.
    ''' </summary>
    Public objOleDbconnection As OleDb.OleDbConnection
    Public GOleDbconnection As OleDb.OleDbConnection
    Public EOleDbconnection As OleDb.OleDbConnection
    Public AtenaOleDbconnection As OleDb.OleDbConnection
    Public FormName4 As String

    'カメラ撮影用
    Public CameraNo As String
    Public PicId As String

    Public BikouFormID As Long
    Public BikouNo As Long
    ''' <summary>
    ''' Returns the folder that holds the running assembly, which need not be MainPath.
    ''' </summary>
    Public Function GetAppPath() As String
        Dim myInstFile As System.IO.FileInfo
        myInstFile = New System.IO.FileInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        GetAppPath = myInstFile.DirectoryName
    End Function
End Module
Public Module ModuleData
    '更新区分
    Public BaseFormName As String
    Public SearchMstName As String
    Public SearchMstNo1 As Long
    Public UpdateKB As Boolean
    '新規登録用保持テーブル
    Public Setainushi As String
    Public HholderName As String
    Public HouseNo As Long
    Public SectionName As String
    Public SectionCD As Long
    Public PostalCode As String
    Public Address1 As String
    Public Address2 As String
    Public Telephone As String
    Public FamilyName As String
    Public FamilyNameKana As String
    Public Seshu As String
    Public SetainushiKana As String
    Public MasterID As String
    Public Bikou1 As String
    Public Bikou2 As String
    Public Bikou3 As String
    Public AcreName As String
    Public AcreCD As Long
    Public AcreLine As String
    Public AcreNo As String
    Public Assortment As String
    Public AssortmentID As Long
    Public Yakushoku1 As String
    Public Yakushoku2 As String
    Public Yakushoku3 As String
    '現在登録用保持テーブル
    Public GenzaiID As String

End Module
