' Partial form class holding state for a Windows Forms dialog. Caller-supplied inputs (mode,
' company, master/transaction, store) and output fields (selected code, name and a run flag) are
' Public, so other code can read and write them directly. The private fields hold pieces of SQL,
' search state and saved control positions. The constants fix function-key numbers, screen item
' indices and pixel layout for the form's controls.
Option Explicit On

Imports System.Xml.Serialization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on the other part of this partial class receive
    ''' these controls' events.
    ''' </summary>
    Friend WithEvents rbn2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl07仕入Note As System.Windows.Forms.Label
    Friend WithEvents rbn4_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn3_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn1_1 As System.Windows.Forms.RadioButton

#Region "変数"

    '初期値
    Public mintInMode As Integer  '0:自画面より起動　1:Master_Get経由で起動
    Public mintInKaisya As Integer '∞　会社コード
    Public mintInMaster As Integer '0:マスター処理　1:トラン処理
    Public mintInTenpo As Integer  '∞　店舗コード

    '終了時設定
    Public mlngOutCD As Long       '●　選択されたコード値（intSelectNoにより印刷不可、検索時キャンセルでは、クリア）
    Public mstrOutNM As String     '●　選択された名称（　　〃　　）
    ''' <summary>
    ''' A Boolean field starts as False, so this stays False unless code sets it.
    ''' </summary>
    Public mblnOutFlag As Boolean  ' Trueならば処理実行

    '画面定義
    Private mstrXml画面定義_File As String

    '画面コントロール用
    Private mblnChk_Cancel As Boolean ' キャンセルボタン押下時用
    Private mblnERR_On As Boolean   'エラー時用
    Private mblnFButton_On As Boolean

    '検索用
    Dim mstrSQL As String
    ''' <summary>
    ''' Dim at class level makes these fields Private to the form, like mstrSQL.
    ''' </summary>
    Dim mstrSQL_Main As String
    Dim mstrSQL_Where As String
    Dim mstrSQL_Order As String
    Dim mstrCd As String
    Dim mstrNm As String

    '検索結果レコード件数

    Private mTxtBox As NnsTextBox.NnsTextBox

    ''' <summary>
    ''' Separate from the Public mblnOutFlag; the names differ by one letter, so take care not to
    ''' confuse the two.
    ''' </summary>
    Private mblOutFlag As Boolean

    Private mintSearchMode As Integer
    Private mstrSearch1 As String
    Private mstrSearch2 As String
    Private mblnDataGridSet As Boolean

#End Region

#Region "定数"

    ' キー押下用
    Const F終了 As Integer = 1
    ''' <summary>
    ''' Key numbers are not contiguous (7 and 8 sit between 6 and 11), so no code should assume a
    ''' range of keys.
    ''' </summary>
    Const F中止 As Integer = 3
    Const F印刷 As Integer = 5
    Const F即印刷 As Integer = 6
    Const F検索 As Integer = 11
    Const F選択 As Integer = 12
    Const F担当 As Integer = 13
    Const F設定 As Integer = 17
    Const FＰＤＦ As Integer = 7
    Const FＣＳＶ As Integer = 8


    ' 画面番号　　↓に対応させる！！
    Const C_タイトル = 0
    ''' <summary>
    ''' Indices skip 10, 14, 15, 18, 19 and 25, so they cannot serve as a dense count or loop bound.
    ''' </summary>
    Const C_日付 = 1
    Const C_時間 = 2
    Const C_店舗 = 3
    Const C_大分類 = 4
    Const C_分類 = 5
    Const C_部門 = 6
    Const C_仕入 = 7
    Const C_メーカー = 8
    Const C_クラス = 9
    Const C_担当 = 11
    Const C_顧客 = 12
    Const C_客層 = 13
    Const C_棚番号 = 16
    Const C_端末番号 = 17
    Const C_伝票番号 = 20
    Const C_特売 = 21
    Const C_委託 = 22
    Const C_移動先店舗 = 23
    Const C_年月 = 24
    Const C_入荷日付 = 26
    Const C_発注日付 = 27
    Const C_ダミー1 = 28
    Const C_ダミー2 = 29
    Const C_ダミー3 = 30


    ''' <summary>
    ''' Public, unlike the other constants, which are Private by default in a class.
    ''' </summary>
    Public Const C_ラジオボタン1 = 1
    Public Const C_ラジオボタン2 = 2

    Const C_基本 = 0
    Const C_バラ = 1

    Const C_仕入_T = 36
    Const C_売上_T = 34
    Const C_移動_T = 38
    Const C_発注_T = 33
    Const C_棚卸_T = 39

    Const C_有効 = 1
    Const C_無効 = 0

#End Region

#Region "押された色"

    ' 画面コントロール用
    Dim intTag As Integer
    ''' <summary>
    ''' The saved Left and size pairs are named for Class, Maker, Siire, Bunri, Dbnri, Tenpo and
    ''' Bumon. That is seven pairs, one for each of the seven items, 03 to 09, that have _F/_T combo
    ''' boxes.
    ''' </summary>
    Dim intSaveClassLeft As Integer
    Dim intSaveClassSize As Integer
    Dim intSaveMakerLeft As Integer
    Dim intSaveMakerSize As Integer
    Dim intSaveSiireLeft As Integer
    Dim intSaveSiireSize As Integer
    Dim intSaveBunriLeft As Integer
    Dim intSaveBunriSize As Integer
    Dim intSaveDbnriSize As Integer
    Dim intSaveDbnriLeft As Integer
    Dim intSaveTenpoLeft As Integer
    Dim intSaveTenpoSize As Integer

#End Region

#Region "画面コントロール用"

    ' 画面コントロール用

    Const C_Left_FrTx As Integer = 121
    ''' <summary>
    ''' The To columns sit about 326 pixels right of the From columns: 448 − 121 = 327 for the text
    ''' box, 549 − 223 = 326 for the combo and 570 − 244 = 326 for the name.
    ''' </summary>
    Const C_Left_FrCm As Integer = 223
    Const C_Left_FrNm As Integer = 244
    Const C_Left_Kara As Integer = 426
    Const C_Left_ToTx As Integer = 448
    Const C_Left_ToCm As Integer = 549
    Const C_Left_ToNm As Integer = 570
    Const C_Left_Made As Integer = 753
    Const C_Top_Note As Integer = 22
    Dim intStartLine As Integer
    Dim intEndLine As Integer
    ''' <summary>
    ''' The Bumon left and size pair is kept here, apart from the other saved pairs.
    ''' </summary>
    Dim intSaveBumonLeft As Integer
    Dim intSaveBumonSize As Integer

#End Region

End Class
