' Prepares a form that searches and outputs customer master records, driven by a shared database
' object handed in through CommDB. Load either opens the database itself when the received
' connection is closed, or reuses the caller's open connection. It then copies that connection and
' the log settings into every master helper object, copies the XML startup settings into globals,
' and reads the name lists and combo data. Shown maps the sixty range text boxes, wires their
' focus handlers and sets up the function-key panel. Unless the customer range is left at its full
' default, Shown then runs the query at once. CommDB must be assigned before the form loads, and
' Shown relies on the mode, flags and master number that Load sets.
Imports FrmKMF_Out.ModKMF_Out_Main
Imports cntFKeyPanel86.CntFP

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Write-only entry point that stores the shared object in gobjCommDB and takes its connection
    ''' into mcnnMate; Load reads both, so this has to run before the form is shown.
    ''' </summary>
    Public WriteOnly Property CommDB() As clsCommDB.mclsCommDB
        Set(value As clsCommDB.mclsCommDB)
            gobjCommDB = value
            mcnnMate = value.mcnnMate
        End Set
    End Property
    Private Sub mFrmKMF_Out_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Load has two paths: with a closed connection the form starts the common object, opens the
    ''' database and sets default input flags itself; with an open one it keeps the caller's path
    ''' and settings. Both paths then share the same helper wiring and setting copies.
    ''' </summary>
    Private Sub mFrmKMF_Out_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gstrVER = "Ver " & Me.ProductVersion
        MyBase.ControlBox = False
        Me.Text = " "
        Me.SizeGripStyle = SizeGripStyle.Hide
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        ' A closed connection means no caller has opened the database yet, so this form must do
        ' the start-up and the open.
        If mcnnMate.State = ConnectionState.Closed Then
            '   クラスＣＯＭオブジェクトのインスタンス
            gstrAPL_PATH = Application.StartupPath
            ' The start-up path is given to the shared object before the common start call runs.
            gobjCommDB.mstrPATH = gstrAPL_PATH
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                Call Me.Close()
                Exit Sub
            End If

            'データベースオープン
            If gobjCommDB.pfcDBOpen = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                ' The form closes, as when the start fails above; nothing after this point is set up.
                gbln強制終了 = True
                Call Me.Close()
                Exit Sub
            End If

            ' The connection is read again after the open, so mcnnMate and the helpers below get
            ' the opened connection rather than the earlier closed one.
            mcnnMate = gobjCommDB.mcnnMate

            ' True records that this form opened the database itself; further down this selects
            ' XML as the source of the company and store codes.
            gblnDBOpen = True

            Dim i As Integer

            ' All flags are cleared first, then only slots 2 to 55 and slot 60 are enabled; for
            ' example slot 1 and slots 56 to 59 stay False. Shown copies these flags into gbln有効
            ' before building the SQL.
            For i = 1 To mintMax_項目
                mblnIn有効(i) = False
            Next
            For i = 2 To 55
                mblnIn有効(i) = True
            Next
            mblnIn有効(60) = True
            ' Mode 1 gives the output title set at the end of Load, and mode 0 the search title;
            ' the master number 22 is passed to subNewSQL_Set in Shown.
            mintInMode = 1
            'マスタ入力処理関数
            mintInMaster = 22
        Else
            ' With a caller's open connection the caller's path is kept, and False makes the
            ' company and store codes come from mintInKaisya and mintInTenpo instead of the XML
            ' settings.
            gstrAPL_PATH = gobjCommDB.mstrPATH
            gblnDBOpen = False
        End If
        ' Each of the thirteen master helper objects gets the same connection, both in its own
        ' field and in its inner common object further down, so all queries share one connection.
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjDbnri.mcnnMate = gobjCommDB.mcnnMate
        gobjBunri.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjRegmf.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate
        'frmMASTER_GET
        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate
        gFrmモニター明細.gcnnMate = gobjCommDB.mcnnMate
        gobjTenpo.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjDbnri.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjBunri.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjRegmf.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mobjcommDB.mcnnMate = gobjCommDB.mcnnMate

        ' The log path and the master log setting are copied the same way, with gFrmMs_Get
        ' receiving them through mobjCmn.
        gobjTenpo.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjDbnri.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjBunri.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjBumon.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSiire.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjMaker.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjClass.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSyohn.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjTanto.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjRegmf.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjKmf.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSname.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjSystm.mobjcommDB.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        'frmMASTER_GET
        gFrmMs_Get.mobjCmn.mstrLOG_Path = gobjCommDB.mstrLOG_Path
        gobjTenpo.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjDbnri.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjBunri.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjBumon.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSiire.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjMaker.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjClass.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSyohn.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjTanto.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjRegmf.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjKmf.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSname.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        gobjSystm.mobjcommDB.mstrMs_Log = gobjCommDB.mstrMs_Log
        'frmMASTER_GET
        gFrmMs_Get.mobjCmn.mstrMs_Log = gobjCommDB.mstrMs_Log
        ' The database system date and time are fetched once and kept as the start date and time
        ' of this run.
        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time
        ' Only the company and store codes depend on who opened the database; the remaining
        ' settings are read from XML on both paths.
        If gblnDBOpen = True Then
            gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
            gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        Else
            gintIni会社 = mintInKaisya
            gintIni店舗 = mintInTenpo
        End If
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gintInt複数起動 = gobjCommDB.Xml初期設定.Xml複数起動
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル

        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gstriniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIniTotalPage = gobjCommDB.Xml初期設定.XmlTotalPage

        mblnDataGridSet = False
        'マスター登録ＸＭＬファイル　読込み

        subXml_画面定義_Read()
        ' The form is pinned to the top edge of the screen after the screen definition has been
        ' read.
        Me.Top = 0
        ' The name lists are loaded before the combo box data is set, which is the last loading
        ' step.
        subGetTenpoNM()
        subGetDbnriNM()
        subGetBunriNM()
        subGetBumonNM()
        subGetSiireNM()
        subGetMakerNM()
        subGetClassNM()
        subGetTantoNM()
        subGetRegmfNM()
        subGetSnameNM()
        subコンボボックスデータ設定()

        If mintInMode = 0 Then
            lblTITLE.Text = "顧客マスタ検索（一覧表示）" & "(" & gstrVER & ")"

        Else
            lblTITLE.Text = "顧客マスタ出力処理" & "(" & gstrVER & ")"
        End If

    End Sub

    ''' <summary>
    ''' Shown builds the text box table and key panel, initialises the screen, and, when a customer
    ''' range has been narrowed, runs the first query and focuses the grid.
    ''' </summary>
    Private Sub mFrmKMF_Out_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Mono raises Shown even for a form that Load has closed.
        If Me.IsDisposed Then Exit Sub
        ' Slots 1 to 30 hold the From boxes and slots 31 to 60 the To boxes. The To box for item n
        ' sits at n + 30.
        cntTextBox(C_日付) = txt01日付From
        cntTextBox(C_時間) = txt02時間From
        cntTextBox(C_店舗) = txt03店舗From

        cntTextBox(C_大分類) = txt04大分類From
        cntTextBox(C_分類) = txt05分類From
        cntTextBox(C_部門) = txt06部門From
        cntTextBox(C_仕入) = txt07仕入From
        cntTextBox(C_メーカー) = txt08メーカーFrom
        cntTextBox(C_クラス) = txt09クラスFrom
        cntTextBox(C_商品) = txt10商品From
        cntTextBox(C_担当) = txt11担当From
        cntTextBox(C_顧客) = txt12顧客From
        cntTextBox(C_客層) = txt13客層From
        cntTextBox(C_酒級) = txt14酒級From
        cntTextBox(C_レジ番号) = txt15レジ番号From
        cntTextBox(C_棚番号) = txt16棚番号From
        cntTextBox(C_端末番号) = txt17端末番号From
        cntTextBox(C_区分) = txt18区分From
        cntTextBox(C_振替区分) = txt19振替区分From
        cntTextBox(C_伝票番号) = txt20伝票番号From
        cntTextBox(C_特売) = txt21特売From
        cntTextBox(C_委託) = txt22委託From
        cntTextBox(C_移動先店舗) = txt23移動先店舗From
        cntTextBox(C_年月) = txt24年月From
        cntTextBox(C_伝票日付) = txt25伝票日付From
        cntTextBox(C_入荷日付) = txt26入荷日付From
        cntTextBox(C_発注日付) = txt27発注日付From
        cntTextBox(C_ダミー1) = txt28ダミー1From
        cntTextBox(C_ダミー2) = txt29ダミー2From
        cntTextBox(C_ダミー3) = txt30ダミー3From

        cntTextBox(31) = txt01日付To
        cntTextBox(32) = txt02時間To
        cntTextBox(33) = txt03店舗To
        cntTextBox(34) = txt04大分類To
        cntTextBox(35) = txt05分類To
        cntTextBox(36) = txt06部門To
        cntTextBox(37) = txt07仕入To
        cntTextBox(38) = txt08メーカーTo
        cntTextBox(39) = txt09クラスTo
        cntTextBox(40) = txt10商品To
        cntTextBox(41) = txt11担当To
        cntTextBox(42) = txt12顧客To
        cntTextBox(43) = txt13客層To
        cntTextBox(44) = txt14酒級To
        cntTextBox(45) = txt15レジ番号To
        cntTextBox(46) = txt16棚番号To
        cntTextBox(47) = txt17端末番号To
        cntTextBox(48) = txt18区分To
        cntTextBox(49) = txt19振替区分To
        cntTextBox(50) = txt20伝票番号To
        cntTextBox(51) = txt21特売To
        cntTextBox(52) = txt22委託To
        cntTextBox(53) = txt23移動先店舗To
        cntTextBox(54) = txt24年月To
        cntTextBox(55) = txt25伝票日付To
        cntTextBox(56) = txt26入荷日付To
        cntTextBox(57) = txt27発注日付To
        cntTextBox(58) = txt28ダミー1To
        cntTextBox(59) = txt29ダミー2To
        cntTextBox(60) = txt30ダミー3To
        Dim i As Integer
        ' Every one of the sixty boxes gets the same two handlers; they find the item through the
        ' box's Tag, not through its slot number.
        For i = 1 To 60

            AddHandler cntTextBox(i).Leave, AddressOf Me.subTextBox_Leave
            AddHandler cntTextBox(i).GotFocus, AddressOf Me.subTextBox_GotFocus

        Next

        'ファンクション設定
        mcntFP_Init()
        ' Slot 0 and the keys enabled here are shown active; 中止, 選択, 担当 and 設定 start disabled.
        mcntFPintF_FUNC(0) = True
        mcntFPintF_FUNC(F終了) = True
        mcntFPstrL_NAME(F終了) = "F1"
        mcntFPstrB_NAME(F終了) = "終了"
        mcntFPcolBColor(F終了) = Color.LightCoral
        mcntFPcolFColor(F終了) = Color.Black
        mcntFPintF_FUNC(F中止) = False
        mcntFPstrL_NAME(F中止) = "F3"
        mcntFPstrB_NAME(F中止) = "中止"
        mcntFPcolBColor(F中止) = Color.LightPink
        mcntFPcolFColor(F中止) = Color.Red
        mcntFPintF_FUNC(F印刷) = True
        mcntFPstrL_NAME(F印刷) = "F5"
        mcntFPstrB_NAME(F印刷) = "表示"
        mcntFPcolBColor(F印刷) = gcolB表示
        mcntFPcolFColor(F印刷) = gcolF表示
        mcntFPintF_FUNC(F即印刷) = True
        mcntFPstrL_NAME(F即印刷) = "F6"
        mcntFPstrB_NAME(F即印刷) = "即印字"
        mcntFPcolBColor(F即印刷) = gcolB即印字
        mcntFPcolFColor(F即印刷) = gcolF即印字
        mcntFPintF_FUNC(FＰＤＦ) = True
        mcntFPstrL_NAME(FＰＤＦ) = "F7"
        mcntFPstrB_NAME(FＰＤＦ) = "ＰＤＦ"
        mcntFPcolBColor(FＰＤＦ) = gcolBＰＤＦ
        mcntFPcolFColor(FＰＤＦ) = gcolFＰＤＦ
        mcntFPintF_FUNC(FＣＳＶ) = True
        mcntFPstrL_NAME(FＣＳＶ) = "F8"
        mcntFPstrB_NAME(FＣＳＶ) = "ＣＳＶ"
        mcntFPcolBColor(FＣＳＶ) = gcolBＣＳＶ
        mcntFPcolFColor(FＣＳＶ) = gcolFＣＳＶ


        mcntFPintF_FUNC(F検索) = True
        mcntFPstrL_NAME(F検索) = "F11"
        mcntFPstrB_NAME(F検索) = "検索"
        mcntFPcolBColor(F検索) = Color.LightGray

        mcntFPcolFColor(F検索) = Color.Black
        mcntFPintF_FUNC(F選択) = False
        mcntFPstrL_NAME(F選択) = "F12"
        mcntFPstrB_NAME(F選択) = "選択"
        mcntFPcolBColor(F選択) = Color.WhiteSmoke
        mcntFPcolFColor(F選択) = Color.DarkGreen

        ' 担当 and 設定 carry the same F1 and F5 labels as 終了 and 表示 but start disabled.
        mcntFPintF_FUNC(F担当) = False
        mcntFPstrL_NAME(F担当) = "F1"
        mcntFPstrB_NAME(F担当) = "担当者"
        mcntFPcolBColor(F担当) = Color.LightGray
        mcntFPcolFColor(F担当) = Color.Black

        mcntFPintF_FUNC(F設定) = False
        mcntFPstrL_NAME(F設定) = "F5"
        mcntFPstrB_NAME(F設定) = "設定"
        mcntFPcolBColor(F設定) = Color.LightGray
        mcntFPcolFColor(F設定) = Color.Black


        ' The enabled state of keys 1 to 24 is saved in Fkey, so subFkey_Function can restore it
        ' later.
        For i = 1 To 24
            Fkey(i) = mcntFPintF_FUNC(i)

        Next
        ' The panel is drawn once the whole key table has been filled in.
        cntsubFP_Disp(1)
        Call sub画面初期化()
        mblnChk_Cancel = False
        Call subTANTO_Get(False)
        ' The defaults From 0 and To 9999999999999 mean every customer, so no query runs and focus
        ' goes to the From box; with From 100, for example, the search runs at once.
        If CLng(txt12顧客From.Text) = 0 And CLng(txt12顧客To.Text) = 9999999999999 Then
            MsgBox("全顧客検索です。範囲指定を行ってください。")
            txt12顧客From.Focus()
        Else

            gbln有効 = mblnIn有効
            subNewSQL_Set(mintInMaster)
            Call subEdit_Selection()
            ' The statement is the main part, one space, then the where part and order part joined
            ' directly, so the order part must carry its own leading space.
            mstrSQL = mstrSQL_Main & Space(1) & _
                      mstrSQL_Where & mstrSQL_Order
            Dim blnRetCd As Boolean          'RETURN CODE
            blnRetCd = fcGet_Exec()
            ' Only a successful fetch switches the screen to state 1 and puts focus and selection
            ' on the first cell of the grid.
            If blnRetCd = True Then
                Call subChangeState(1)
                dgvBody.Select()
                dgvBody.Rows(0).Cells(0).Selected = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Restores the enabled state of keys 1 to 24 saved at the end of Shown and redraws the panel.
    ''' </summary>
    Private Sub subFkey_Function()
        Dim i As Integer
        For i = 1 To 24
            mcntFPintF_FUNC(i) = Fkey(i)
        Next
        cntsubFP_Disp(1)
    End Sub
    ''' <summary>
    ''' Selects the whole text so typing replaces it, then shows the help memo for the item number
    ''' held in the box's Tag.
    ''' </summary>
    Private Sub subTextBox_GotFocus(sender As Object, e As EventArgs)
        Dim intTag As Integer
        Dim tb As TextBox = CType(sender, TextBox)
        tb.SelectAll()

        intTag = tb.Tag
        subメモ設定(intTag)
    End Sub

    ''' <summary>
    ''' Clears the memo and records the control that now has focus in mconCONTROL.
    ''' </summary>
    Private Sub subTextBox_Leave(sender As Object, e As EventArgs)
        lblMemo1.Text = ""
        mconCONTROL = Me.ActiveControl

    End Sub

    ''' <summary>
    ''' Looks up the item data by the Tag number and puts its first memo line into lblMemo1.
    ''' </summary>
    Private Sub subメモ設定(intTag As Integer)
        Dim int時間 As Integer
        int時間 = 0
        int時間 = intTag

        lblMemo1.Text = gudt項目Data(int時間).mstrMemo1

    End Sub

End Class
