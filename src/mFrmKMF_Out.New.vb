' Holds the form's shared state (item flags and text boxes, a Shift_JIS encoding, a screen
' definition with an XmlSerializer for its type, and record counters) and frees designer
' components on dispose.
Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

#Region "変数"
    Const C_伝票日付 As Integer = 25

    ''' <summary>
    ''' VB bounds are upper indices, so this holds 76 flags, 0 to 75.
    ''' </summary>
    Public mblnIn有効(75) As Boolean

    Dim mintMax_項目 As Integer = 75    '最大項目数
    Dim mstr画面定義_File As String = "\INI\KMF_Out.xml"
    Dim Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    Public mXml画面定義 As XmlData = New XmlData
    Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(XmlData))

    ''' <summary>
    ''' Field initializers run in declaration order, so this gets 76 slots.
    ''' </summary>
    Private cntTextBox(mintMax_項目) As TextBox
    Private Fkey(24) As Boolean

    Private mconCONTROL As Control = New Control

    Private mdecRec_Cnt As Decimal = 0
    Private mdecRec_Cnt_M As Decimal = 0
    Private mdecRec_Cnt_T As Decimal = 0

    Dim mintHomeFlag As Integer = 0

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
