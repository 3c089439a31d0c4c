Option Explicit On

''' <summary>
''' Shared program state for the output screen: layout records from the screen definition, master
''' lookup tables, master-access objects, print settings and start-up options. Module members are
''' shared, so the form and its partial classes read and write them without qualification.
''' </summary>
Module ModKMF_Out_Main

#Region "構造体"
    '画面定義の各項目（INI\KMF_Out.xml）
    Public Structure 項目Data
        Dim mstrName As String          '項目名
        ''' <summary>
        ''' subコンボボックスデータ設定 binds an item's From and To lists only when this equals 1. Any other
        ''' value leaves their data sources as they were.
        ''' </summary>
        Dim mintFlag As Integer         '1:表示
        Dim mintKey As Integer
        Dim mintPosX As Integer
        Dim mintPosY As Integer
        Dim mintIndex As Integer        'TabIndex（1:最初のフォーカス）
        Dim mintTabStop As Integer
        Dim mintHome As Integer         '1以上:Homeキーでマスタ検索
        Dim mintOrder As Integer
        Dim mintNoteFlag As Integer
        Dim mstrNoteContents As String
        Dim mintToTxtFlag As Integer    '1:From～To範囲
        Dim mlngInitFrom As Long
        Dim mlngInitTo As Long
        Dim mintNnsMaxByte As Integer
        Dim mintCopyFlag As Integer
        Dim mstrMemo1 As String
        Dim mstrMemo2 As String
    End Structure

    '画面定義のラジオボタン
    Public Structure ラジオボタン項目Data
        Dim mintFlag As Integer
        Dim mstrGbxNm As String
        Dim mintRbnFlag1 As Integer
        Dim mstrSumNm1 As String
        Dim mstrRbnNm1 As String
        Dim mintRbnFlag2 As Integer
        Dim mstrSumNm2 As String
        Dim mstrRbnNm2 As String
        Dim mintRbnFlag3 As Integer
        Dim mstrSumNm3 As String
        Dim mstrRbnNm3 As String
        Dim mintRbnFlag4 As Integer
        Dim mstrSumNm4 As String
        Dim mstrRbnNm4 As String
        Dim mintLocationX As Integer
        Dim mintLocationY As Integer
        Dim mintSizeWidth As Integer
        Dim mintSizeHeight As Integer
    End Structure

    '検索条件（帳票に印字）
    Public Structure Para基本
        Dim blnWhereFlag As Boolean     'True:From～To範囲
        Dim lngFrom As Long
        Dim lngTo As Long
    End Structure
#End Region

#Region "変数"
    ''' <summary>
    ''' The only variable in this group given a value at declaration. The rest start at their type
    ''' defaults.
    ''' </summary>
    Public gstrPGMID As String = "KMF_Out"
    Public gstrVER As String
    Public gstrAPL_PATH As String
    Public gHeaderTitle As String
    Public gblnDBOpen As Boolean
    Public gbln強制終了 As Boolean
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer
    Public gintPrintType As Integer     '1:表示 2:即印字 3:ＰＤＦ
    Public gintTenpo As Integer
    Public gstrTenpoNm As String

    ''' <summary>
    ''' A Visual Basic array bound is the highest index, so this holds 76 records, 0 through 75.
    ''' Code reads it through named constants such as C_店舗 and C_クラス.
    ''' </summary>
    Public gudt項目Data(75) As 項目Data
    ''' <summary>
    ''' Bound 2 gives three radio-group records, indexes 0 to 2.
    ''' </summary>
    Public gudtラジオボタン項目Data(2) As ラジオボタン項目Data
    ''' <summary>
    ''' Declared without a size, so it is Nothing until assigned. subデータグリッド編集 reads indexes 2
    ''' through 57 and 60, so it needs at least 61 entries before the grid is built.
    ''' </summary>
    Public gstr帳票ヘッダ項目Data() As String
    ''' <summary>
    ''' Same 76-slot size as gudt項目Data, with one range condition per slot.
    ''' </summary>
    Public gPara基本(75) As Para基本
    Public gbln有効() As Boolean

    ''' <summary>
    ''' Not created here. It stays Nothing until code elsewhere assigns a connection.
    ''' </summary>
    Public mcnnMate As MySqlConnector.MySqlConnection
    Public gobjCommDB As clsCommDB.mclsCommDB
    ''' <summary>
    ''' These objects are built once, when the module is first touched. The same instances are then
    ''' shared for the rest of the run.
    ''' </summary>
    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjDbnri As New clsDBNRI.mclsDBNRI
    Public gobjBunri As New clsBUNRI.mclsBUNRI
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    Public gobjMaker As New clsMAKER.mclsMAKER
    Public gobjClass As New clsCLASS.mclsCLASS
    Public gobjSyohn As New clsSYOHN.mclsSYOHN
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjRegmf As New clsREGMF.mclsREGMF
    Public gobjKmf As New clsKMF.mclsKMF
    Public gobjSname As New clsSNAME.mclsSNAME
    Public gobjSystm As New clsSYSTM.mclsSYSTM
    Public gFrmMs_Get As New frmMASTER_GET.frmMASTER_GET
    Public gFrmモニター明細 As New Frmモニター明細.Frmモニター明細
    Public gobjPassWord As New cls画面.frmPassWord
    ''' <summary>
    ''' No New, so it stays Nothing until assigned.
    ''' </summary>
    Public gcntFP As cntFkeyPanel86.cntFkeyPanel86

    ''' <summary>
    ''' subデータグリッド編集 takes its column list from this table, so it must be assigned before that
    ''' method runs.
    ''' </summary>
    Public gDBTable As DataTable
    ''' <summary>
    ''' Created empty. The From and To lists bind to these tables, and their commit handlers turn
    ''' SelectedIndex straight into a row number, so row order here is what the lists show.
    ''' </summary>
    Public gdtbTenpo As New DataTable
    Public gdtbDbnri As New DataTable
    Public gdtbBunri As New DataTable
    Public gdtbBumon As New DataTable
    Public gdtbSiire As New DataTable
    Public gdtbMaker As New DataTable
    Public gdtbClass As New DataTable
    Public gdtbTanto As New DataTable
    Public gdtbRegmf As New DataTable
    Public gdtbSname As New DataTable

    'ファンクションキーの色
    Public gcolB表示 As Color = Color.LightSkyBlue
    Public gcolF表示 As Color = Color.Black
    Public gcolB即印字 As Color = Color.LightSteelBlue
    Public gcolF即印字 As Color = Color.Black
    Public gcolBＰＤＦ As Color = Color.Khaki
    Public gcolFＰＤＦ As Color = Color.Black
    Public gcolBＣＳＶ As Color = Color.PaleGreen
    Public gcolFＣＳＶ As Color = Color.Black
#End Region

#Region "初期設定（INI\CommDB.xml）"
    ''' <summary>
    ''' These start at type defaults (0, Nothing, False) until the settings are loaded.
    ''' </summary>
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gstriniプリンター As String
    Public gintIniTotalPage As Integer
#End Region

    '単独起動：閉じた接続の共通クラスを渡し、画面が自らデータベースを開く
    Public Sub Main()
        Dim frm As New mFrmKMF_Out
        ' The new object goes to the form's CommDB property. gobjCommDB is not set here.
        frm.CommDB = New clsCommDB.mclsCommDB
        ' Shows the form and runs its message loop on this thread. Main returns only after the
        ' form closes.
        Application.Run(frm)
    End Sub

End Module
