' Sets up a report-condition form from an XML screen definition. subXml_画面定義_Read chooses the
' definition file and deserializes it into mXml画面定義. subXml_to_項目Data then splits each
' comma-separated property and passes the pieces, by item index, into gudt項目Data, gstr帳票ヘッダ項目Data
' and gudtラジオボタン項目Data, after which sub画面項目セット処理 runs. sub画面初期化 fills every From/To box from the
' mlngInitFrom/mlngInitTo values in gudt項目Data and from the start date, start time and initial
' store. It also clears the name labels, sets the function keys, hides the grid and loads the memo
' for the focused box. Because the boxes take their defaults from gudt項目Data, the definition is
' expected to be read before the screen is initialised.
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Extensibility.Printing

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

#Region "  Xml内容への反映"
#Region "   ・画面初期化処理"
    '******************************************************************************
    '処 理 名：画面初期化処理
    '
    '関 数 名：Private Sub sub画面初期化()
    '
    '戻 り 値：-
    '
    '処理説明：画面項目を初期化し、初期値・項目ラベル・ファンクションキーを設定する。
    '引    数：なし
    '備    考：なし
    '******************************************************************************
    Private Sub sub画面初期化()

        '期間From
        txt01日付From.Text = CStr(Format(gudt項目Data(C_日付).mlngInitFrom, "0000/00/00"))
        ' The first four of six digits are read as an hour and minute. For example, 93045 gives
        ' "0930", which shows as 09:30.
        txt02時間From.Text = CStr(Format(CInt(Mid(Format(gintSTART_Time, "000000"), 1, 4)), "00:00"))
        'MOD  2017/05/16
        '店舗の初期処理に修正
        If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
            ' A store code of 99999 or 0 leaves the From box at the definition's default and
            ' resets the shared store code to 0. The store name is cleared on both the label and
            ' the shared gstrTenpoNm.
            txt03店舗From.Text = CStr(gudt項目Data(C_店舗).mlngInitFrom)
            gintTenpo = 0
            lbl03店舗NmFrom.Text = Nothing
            gstrTenpoNm = Nothing
        Else
            ' Any other initial store is shown as is and becomes the shared gintTenpo. It is
            ' looked up with Rows.Find, which needs gdtbTenpo to have a primary key on the store
            ' code.
            txt03店舗From.Text = gintIni店舗
            gintTenpo = gintIni店舗
            Dim drowTenpo As DataRow = gdtbTenpo.Rows.Find(gintTenpo)

            ' A store code that is not in the table still stays in the box, but no name is shown.
            If drowTenpo Is Nothing Then
                lbl03店舗NmFrom.Text = Nothing
                gstrTenpoNm = Nothing
            Else
                ' The NM column gives both the label text and the shared name, so the two stay
                ' equal.
                lbl03店舗NmFrom.Text = drowTenpo.Item("NM").ToString
                gstrTenpoNm = drowTenpo.Item("NM").ToString
            End If
        End If
        'MOD END 2017/05/16
        txt04大分類From.Text = CStr(gudt項目Data(C_大分類).mlngInitFrom)
        txt05分類From.Text = CStr(gudt項目Data(C_分類).mlngInitFrom)
        txt06部門From.Text = CStr(gudt項目Data(C_部門).mlngInitFrom)
        txt07仕入From.Text = CStr(gudt項目Data(C_仕入).mlngInitFrom)
        txt08メーカーFrom.Text = CStr(gudt項目Data(C_メーカー).mlngInitFrom)
        txt09クラスFrom.Text = CStr(gudt項目Data(C_クラス).mlngInitFrom)
        '10:商品 
        txt10商品From.Text = CStr(gudt項目Data(C_商品).mlngInitFrom)
        txt11担当From.Text = CStr(gudt項目Data(C_担当).mlngInitFrom)
        txt12顧客From.Text = CStr(gudt項目Data(C_顧客).mlngInitFrom)
        txt13客層From.Text = CStr(gudt項目Data(C_客層).mlngInitFrom)
        ' 14:酒級
        txt14酒級From.Text = CStr(gudt項目Data(C_酒級).mlngInitFrom)
        ' 15:レジ番号
        txt15レジ番号From.Text = CStr(gudt項目Data(C_レジ番号).mlngInitFrom)
        txt16棚番号From.Text = CStr(gudt項目Data(C_棚番号).mlngInitFrom)
        txt17端末番号From.Text = CStr(gudt項目Data(C_端末番号).mlngInitFrom)
        ' 18:区分
        txt18区分From.Text = CStr(gudt項目Data(C_区分).mlngInitFrom)
        ' 19:振替区分
        txt19振替区分From.Text = CStr(gudt項目Data(C_振替区分).mlngInitFrom)
        ' 20:伝票番号
        txt20伝票番号From.Text = CStr(gudt項目Data(C_伝票番号).mlngInitFrom)
        ' 21:特売
        txt21特売From.Text = CStr(gudt項目Data(C_特売).mlngInitFrom)
        txt22委託From.Text = CStr(gudt項目Data(C_委託).mlngInitFrom)
        ' 23:移動先店舗
        txt23移動先店舗From.Text = CStr(gudt項目Data(C_移動先店舗).mlngInitFrom)
        ' 24:年月
        txt24年月From.Text = CStr(Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00"))
        ' The three date boxes show the full eight-digit start date split 4/2/2, so 12345678 shows
        ' as "1234/56/78". The year-month box above keeps only the first six digits, so the same
        ' value gives "1234/56".
        txt25伝票日付From.Text = CStr(Format(gintSTART_Date, "0000/00/00"))
        txt26入荷日付From.Text = CStr(Format(gintSTART_Date, "0000/00/00"))
        txt27発注日付From.Text = CStr(Format(gintSTART_Date, "0000/00/00"))
        ' 28:ダミー1
        txt28ダミー1From.Text = CStr(Nothing)
        ' Only the third dummy From box takes a definition default; the first two start blank.
        txt29ダミー2From.Text = CStr("")
        txt30ダミー3From.Text = CStr(gudt項目Data(C_ダミー3).mlngInitFrom)

        '期間To
        txt01日付To.Text = CStr(Format(gudt項目Data(C_日付).mlngInitTo, "0000/00/00"))
        ' The To time is built from the same start time as the From time, so the time range opens
        ' with both ends equal.
        txt02時間To.Text = CStr(Format(CInt(Mid(Format(gintSTART_Time, "000000"), 1, 4)), "00:00"))
        'MOD START 2017/05/16

        '店舗コードが99999の場合は全店
        '0の場合は未選択にする
        If gintIni店舗 = 99999 Then
            ' Here only 99999 falls back to the definition's To default. Any other value,
            ' including 0, is written as the store code, so 0 shows as "0" in the To box even
            ' though the From branch treated 0 like 99999.
            txt03店舗To.Text = CStr(gudt項目Data(C_店舗).mlngInitTo)
        Else
            txt03店舗To.Text = CStr(gintIni店舗)
        End If
        'MOD END 2017/05/16
        txt04大分類To.Text = CStr(gudt項目Data(C_大分類).mlngInitTo)
        txt05分類To.Text = CStr(gudt項目Data(C_分類).mlngInitTo)
        txt06部門To.Text = CStr(gudt項目Data(C_部門).mlngInitTo)
        txt07仕入To.Text = CStr(gudt項目Data(C_仕入).mlngInitTo)
        txt08メーカーTo.Text = CStr(gudt項目Data(C_メーカー).mlngInitTo)
        txt09クラスTo.Text = CStr(gudt項目Data(C_クラス).mlngInitTo)
        '10:商品 
        txt10商品To.Text = CStr(gudt項目Data(C_商品).mlngInitTo)
        txt11担当To.Text = CStr(gudt項目Data(C_担当).mlngInitTo)
        txt12顧客To.Text = CStr(gudt項目Data(C_顧客).mlngInitTo)
        txt13客層To.Text = CStr(gudt項目Data(C_客層).mlngInitTo)
        ' 14:酒級
        txt14酒級To.Text = CStr(gudt項目Data(C_酒級).mlngInitTo)
        ' 15:レジ番号
        txt15レジ番号To.Text = CStr(gudt項目Data(C_レジ番号).mlngInitTo)
        txt16棚番号To.Text = CStr(gudt項目Data(C_棚番号).mlngInitTo)
        txt17端末番号To.Text = CStr(gudt項目Data(C_端末番号).mlngInitTo)
        ' 18:区分
        txt18区分To.Text = CStr(gudt項目Data(C_区分).mlngInitTo)
        ' 19:振替区分
        txt19振替区分To.Text = CStr(gudt項目Data(C_振替区分).mlngInitTo)
        ' 20:伝票番号
        txt20伝票番号To.Text = CStr(gudt項目Data(C_伝票番号).mlngInitTo)
        ' 21:特売
        txt21特売To.Text = CStr(gudt項目Data(C_特売).mlngInitTo)
        txt22委託To.Text = CStr(gudt項目Data(C_委託).mlngInitTo)
        ' 23:移動先店舗
        txt23移動先店舗To.Text = CStr(gudt項目Data(C_移動先店舗).mlngInitTo)
        ' 24:年月
        txt24年月To.Text = CStr(Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00"))
        txt25伝票日付To.Text = CStr(Format(gintSTART_Date, "0000/00/00"))
        txt26入荷日付To.Text = CStr(Format(gintSTART_Date, "0000/00/00"))
        txt27発注日付To.Text = CStr(Format(gintSTART_Date, "0000/00/00"))
        ' 28:ダミー1
        txt28ダミー1To.Text = CStr(gudt項目Data(C_ダミー1).mlngInitTo)
        txt29ダミー2To.Text = CStr(gudt項目Data(C_ダミー2).mlngInitTo)
        txt30ダミー3To.Text = CStr(gudt項目Data(C_ダミー3).mlngInitTo)

        '項目ラベルをクリア
        lbl01日付NmFrom.Text = Nothing
        ' The store From name label is left out of this clearing, so the name set by the store
        ' lookup above stays visible.
        lbl01日付NmTo.Text = Nothing
        lbl02時間NmFrom.Text = Nothing
        lbl02時間NmTo.Text = Nothing
        lbl03店舗NmTo.Text = Nothing
        lbl04大分類NmFrom.Text = Nothing
        lbl04大分類NmTo.Text = Nothing
        lbl05分類NmFrom.Text = Nothing
        lbl05分類NmTo.Text = Nothing
        lbl06部門NmFrom.Text = Nothing
        lbl06部門NmTo.Text = Nothing
        lbl07仕入NmFrom.Text = Nothing
        lbl07仕入NmTo.Text = Nothing
        lbl08メーカーNmFrom.Text = Nothing
        lbl08メーカーNmTo.Text = Nothing
        lbl09クラスNmFrom.Text = Nothing
        lbl09クラスNmTo.Text = Nothing
        lbl10商品NmFrom.Text = Nothing
        lbl10商品NmTo.Text = Nothing
        lbl11担当NmFrom.Text = Nothing
        lbl11担当NmTo.Text = Nothing
        lbl12顧客NmFrom.Text = Nothing
        lbl12顧客NmTo.Text = Nothing
        lbl13客層NmFrom.Text = Nothing
        lbl13客層NmTo.Text = Nothing
        lbl14酒級NmFrom.Text = Nothing
        lbl14酒級NmTo.Text = Nothing
        lbl15レジ番号NmFrom.Text = Nothing
        lbl15レジ番号NmTo.Text = Nothing
        lbl16棚番号NmFrom.Text = Nothing
        lbl16棚番号NmTo.Text = Nothing
        lbl17端末番号NmFrom.Text = Nothing
        lbl17端末番号NmTo.Text = Nothing
        lbl18区分NmFrom.Text = Nothing
        lbl18区分NmTo.Text = Nothing
        lbl19振替区分NmFrom.Text = Nothing
        lbl19振替区分NmTo.Text = Nothing
        lbl20伝票番号NmFrom.Text = Nothing
        lbl20伝票番号NmTo.Text = Nothing
        lbl21特売NmFrom.Text = Nothing
        lbl21特売NmTo.Text = Nothing
        lbl22委託NmFrom.Text = Nothing
        lbl22委託NmTo.Text = Nothing
        lbl23移動先店舗NmFrom.Text = Nothing
        lbl23移動先店舗NmTo.Text = Nothing
        lbl24年月NmFrom.Text = Nothing
        lbl24年月NmTo.Text = Nothing
        lbl25伝票日付NmFrom.Text = Nothing
        lbl25伝票日付NmTo.Text = Nothing
        lbl26入荷日付NmFrom.Text = Nothing
        lbl26入荷日付NmTo.Text = Nothing
        lbl27発注日付NmFrom.Text = Nothing
        lbl27発注日付NmTo.Text = Nothing
        lbl28ダミー1NmFrom.Text = Nothing
        lbl28ダミー1NmTo.Text = Nothing
        lbl29ダミー2NmFrom.Text = Nothing
        lbl29ダミー2NmTo.Text = Nothing
        lbl30ダミー3NmFrom.Text = Nothing
        lbl30ダミー3NmTo.Text = Nothing

        ' Exit, cancel, staff and settings start enabled. Print, immediate print, PDF and CSV
        ' start disabled.
        Fkey(F終了) = True
        Fkey(F中止) = True
        Fkey(F印刷) = False
        Fkey(F即印刷) = False     '20031212
        Fkey(FＰＤＦ) = False
        Fkey(FＣＳＶ) = False
        Fkey(F担当) = True
        Fkey(F設定) = True
        ' Runs after every Fkey entry is assigned, so it works from the final set of states.
        subFkey_Function()
        '===作成ボタンが押されたフラグをFALSEにする
        mblnChk_Cancel = False

        '画面初期カーソル
        mTxtBox.Focus()
        ' Both option buttons are set, one per line, as the starting selection.
        Me.rbn2_1.Checked = True    'ﾗｼﾞｵﾎﾞﾀﾝ初期化
        Me.rbn2_2.Checked = True

        ' The result grid stays hidden when the screen is first shown.
        dgvBody.Visible = False     'DataGridView非表示
        '============メモ機能追加===========add start 2010/06/30
        Call subメモ設定(CInt(mTxtBox.Tag))
        '============メモ機能追加===========add end 2010/06/30
    End Sub

#End Region

#Region "   ・Xml 画面定義の読み込み"
    '******************************************************************************
    '処 理 名：Xml 画面定義の読み込み
    '
    '関 数 名：Sub subXml_画面定義_Read()
    '
    '戻 り 値：-
    '
    '処理説明：Xml 画面定義の読み込み処理
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '引き数　：-
    '戻り値　：-
    '機能説明：
    '備考　　：
    '******************************************************************************
    Private Sub subXml_画面定義_Read()

        ' The reader is declared outside the Try so the Catch block can close it too.
        Dim srReader As System.IO.StreamReader
        ' This local is reused as the Catch variable below.
        Dim e As Exception

        '管理情報の取得
        With gobjCommDB
            'システム区分(1：納品 2：仕入)
            If .gintSYS_TYPE = 1 Then
                'システム区分によるシステムフォルダーから読込み対象ファイルのチェック
                mstrXml画面定義_File = .mstrSYSTEM_DIR & mstr画面定義_File
                ' For system type 1 the copy in the system folder is used first. If that file does
                ' not exist, the path falls back to the application folder. Every other system
                ' type always reads from the application folder.
                If System.IO.File.Exists(mstrXml画面定義_File) = False Then
                    'システムフォルダーに無ければクライアントから処理対象ファイルを読込み
                    mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
                End If
            Else
                'クライアントから処理対象ファイルを読込み
                mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File
            End If
        End With

        ' The file is read as Shift_JIS. The reader is opened before the Try, so a missing or
        ' unreadable file at the chosen path throws from here and does not reach the
        ' message-and-close handling below.
        srReader = New System.IO.StreamReader(mstrXml画面定義_File, Shift_JIS)

        ' A failure in deserializing, splitting or setting up items is handled the same way:
        ' message 90/90 if it can be fetched, then the form closes.
        Try
            '逆シリアライズを行ってインスタンスを生成する
            mXml画面定義 = CType(serializer.Deserialize(srReader), mFrmKMF_Out.XmlData)
            ' The file is released right after deserializing, before the definition strings are
            ' processed.
            srReader.Close()

            ' Xml のデータを配列へ分割
            subXml_to_項目Data()

            ' 画面項目セット
            Call sub画面項目セット処理()
        Catch e
            With gobjCommDB
                If .FncGET_MSG(90, 90) = True Then
                    MsgBox(.mstrMsg_1)
                End If
            End With
            ' This may close a reader already closed above, when the failure came later in the
            ' Try; closing a StreamReader again does nothing.
            srReader.Close()

            ' Closing here means a bad definition never leaves a half-built screen open.
            Me.Close()

            Exit Sub
        End Try


    End Sub
#End Region

#Region "   ・Xml 画面定義の項目データ変換"
    '******************************************************************************
    '処 理 名：Xml 画面定義の項目データ変換
    '
    '関 数 名：Sub subXml_to_項目Data()
    '
    '戻 り 値：-
    '
    '処理説明：Xml 画面定義の各項目を配列へ分割して変換する
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '引き数　：-
    '戻り値　：-
    '機能説明：
    '備考　　：
    '******************************************************************************
    Private Sub subXml_to_項目Data()
        ' Every definition property is one comma-separated string. Each is split here and handed
        ' on with the index constant of its item, and that constant decides which slot of
        ' gudt項目Data receives it.
        Const Delimiter As String = ","
        Dim strData() As String

        ' The title's home value is fixed at 14 before its definition string is converted.
        gudt項目Data(C_タイトル).mintHome = 14
        'タイトル
        strData = Split(mXml画面定義.Xmlタイトル, Delimiter)
        ' Each item from title through the third dummy goes through the same converter, differing
        ' only in the source property and target index.
        Call sub各項目定義変換処理(strData, C_タイトル)
        '日付
        strData = Split(mXml画面定義.Xml日付, Delimiter)
        Call sub各項目定義変換処理(strData, C_日付)
        '時間
        strData = Split(mXml画面定義.Xml時間, Delimiter)
        Call sub各項目定義変換処理(strData, C_時間)
        '店舗
        strData = Split(mXml画面定義.Xml店舗, Delimiter)
        Call sub各項目定義変換処理(strData, C_店舗)
        '大分類
        strData = Split(mXml画面定義.Xml大分類, Delimiter)
        Call sub各項目定義変換処理(strData, C_大分類)
        '分類
        strData = Split(mXml画面定義.Xml分類, Delimiter)
        Call sub各項目定義変換処理(strData, C_分類)
        '部門
        strData = Split(mXml画面定義.Xml部門, Delimiter)
        Call sub各項目定義変換処理(strData, C_部門)
        '仕入
        strData = Split(mXml画面定義.Xml仕入, Delimiter)
        Call sub各項目定義変換処理(strData, C_仕入)
        'メーカー
        strData = Split(mXml画面定義.Xmlメーカー, Delimiter)
        Call sub各項目定義変換処理(strData, C_メーカー)
        'クラス
        strData = Split(mXml画面定義.Xmlクラス, Delimiter)
        Call sub各項目定義変換処理(strData, C_クラス)
        '商品
        strData = Split(mXml画面定義.Xml商品, Delimiter)
        ' The index passed here must be the slot that sub画面初期化 reads for the same item.
        Call sub各項目定義変換処理(strData, C_商品)
        '担当
        strData = Split(mXml画面定義.Xml担当, Delimiter)
        Call sub各項目定義変換処理(strData, C_担当)
        '顧客
        strData = Split(mXml画面定義.Xml顧客, Delimiter)
        Call sub各項目定義変換処理(strData, C_顧客)
        '客層
        strData = Split(mXml画面定義.Xml客層, Delimiter)
        Call sub各項目定義変換処理(strData, C_客層)
        '酒級
        strData = Split(mXml画面定義.Xml酒級, Delimiter)
        Call sub各項目定義変換処理(strData, C_酒級)
        'レジ番号
        strData = Split(mXml画面定義.Xmlレジ番号, Delimiter)
        Call sub各項目定義変換処理(strData, C_レジ番号)
        '棚番号
        strData = Split(mXml画面定義.Xml棚番号, Delimiter)
        Call sub各項目定義変換処理(strData, C_棚番号)
        '端末番号
        strData = Split(mXml画面定義.Xml端末番号, Delimiter)
        Call sub各項目定義変換処理(strData, C_端末番号)
        '区分
        strData = Split(mXml画面定義.Xml区分, Delimiter)
        Call sub各項目定義変換処理(strData, C_区分)
        '振替区分
        strData = Split(mXml画面定義.Xml振替区分, Delimiter)
        Call sub各項目定義変換処理(strData, C_振替区分)
        '伝票番号
        strData = Split(mXml画面定義.Xml伝票番号, Delimiter)
        Call sub各項目定義変換処理(strData, C_伝票番号)
        '特売
        strData = Split(mXml画面定義.Xml特売, Delimiter)
        Call sub各項目定義変換処理(strData, C_特売)
        '委託
        strData = Split(mXml画面定義.Xml委託, Delimiter)
        Call sub各項目定義変換処理(strData, C_委託)
        '移動先店舗
        strData = Split(mXml画面定義.Xml移動先店舗, Delimiter)
        Call sub各項目定義変換処理(strData, C_移動先店舗)
        '年月
        strData = Split(mXml画面定義.Xml年月, Delimiter)
        Call sub各項目定義変換処理(strData, C_年月)
        '伝票日付
        strData = Split(mXml画面定義.Xml伝票日付, Delimiter)
        Call sub各項目定義変換処理(strData, C_伝票日付)
        '入荷日付
        strData = Split(mXml画面定義.Xml入荷日付, Delimiter)
        Call sub各項目定義変換処理(strData, C_入荷日付)
        '発注日付
        strData = Split(mXml画面定義.Xml発注日付, Delimiter)
        Call sub各項目定義変換処理(strData, C_発注日付)
        'ダミー1
        strData = Split(mXml画面定義.Xmlダミー1, Delimiter)
        Call sub各項目定義変換処理(strData, C_ダミー1)
        'ダミー2
        strData = Split(mXml画面定義.Xmlダミー2, Delimiter)
        Call sub各項目定義変換処理(strData, C_ダミー2)
        'ダミー3
        strData = Split(mXml画面定義.Xmlダミー3, Delimiter)
        Call sub各項目定義変換処理(strData, C_ダミー3)
        '帳票ヘッダー項目
        Dim strSarry() As String
        ' The report header definition is kept as a plain list of fields, one element per
        ' comma-separated part.
        strSarry = Split(mXml画面定義.Xml帳票ヘッダー, Delimiter)
        sub帳票ヘッダー項目定義変換処理(strSarry)

        'ラジオボタン１
        Dim str() As String
        str = Split(mXml画面定義.Xmlラジオボタン1, Delimiter)
        ' The two radio definitions use the same layout and fill separate slots of
        ' gudtラジオボタン項目Data.
        subラジオボタン定義変換処理(str, C_ラジオボタン1)
        'ラジオボタン2
        str = Split(mXml画面定義.Xmlラジオボタン2, Delimiter)
        subラジオボタン定義変換処理(str, C_ラジオボタン2)
    End Sub
#End Region

#Region "   ・帳票ヘッダー項目定義の 変換処理"
    '******************************************************************************
    '処 理 名：帳票ヘッダー項目定義 の 変換処理
    '
    '関 数 名：Private Sub sub帳票ヘッダー項目定義変換処理(ByVal strData() As String)
    '
    '戻 り 値：-
    '
    '処理説明：帳票ヘッダー項目定義 の 変換処理をする
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '機能説明：帳票ヘッダー項目定義 取得の処理
    'subXml_to_項目Data()関数で使用
    '備考　　：
    '******************************************************************************
    Private Sub sub帳票ヘッダー項目定義変換処理(ByVal strData() As String)

        ' The array grows one slot per field, so three fields give sizes 1, 2, then 3. It ends
        ' with exactly strData.Length elements, and any extra elements from an earlier, longer
        ' header are dropped.
        For i As Integer = 0 To strData.Length - 1
            ReDim Preserve gstr帳票ヘッダ項目Data(i)
            gstr帳票ヘッダ項目Data(i) = strData(i)
        Next
    End Sub
#End Region

#Region "   ・ラジオボタン定義変換処理"
    '******************************************************************************
    '処 理 名：ラジオボタン定義 の 変換処理
    '
    '関 数 名：Private Sub subラジオボタン定義変換処理(ByVal strData() As String, ByVal intI As Integer)
    '
    '戻 り 値：-
    '
    '処理説明：ラジオボタン定義 の 変換処理をする
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '引き数　：
    '戻り値　：
    '機能説明：ラジオボタン定義 取得の処理
    'subXml_to_項目Data()関数で使用
    '備考　　：
    '******************************************************************************
    Private Sub subラジオボタン定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        ' When the string splits into more than one field, indexes 1 to 18 are all read, so the
        ' definition must have at least 19 fields. Field 0 is never used. Numeric fields go
        ' through CInt, so non-numeric text there throws into the caller's Catch.
        With gudtラジオボタン項目Data(intI)
            If strData.Length > 1 Then
                ' Fields 1 and 2 hold the flag and the group name. Fields 3 to 14 form four groups
                ' of three: flag, total name and button name for each of the four buttons.
                .mintFlag = CInt(strData(1))
                .mstrGbxNm = CStr(strData(2))           '合計項目名
                .mintRbnFlag1 = CInt(strData(3))        'タイトルなし合計フラグ１
                .mstrSumNm1 = CStr(strData(4))          'タイトルなし合計項目名
                .mstrRbnNm1 = CStr(strData(5))          'タイトルなしラジオボタン名１
                .mintRbnFlag2 = CInt(strData(6))        'タイトルなし合計フラグ２
                .mstrSumNm2 = CStr(strData(7))          'タイトルなし合計項目名
                .mstrRbnNm2 = CStr(strData(8))          'タイトルなしラジオボタン名２
                .mintRbnFlag3 = CInt(strData(9))        'タイトルなし合計フラグ３
                .mstrSumNm3 = CStr(strData(10))          'タイトルなし合計項目名
                .mstrRbnNm3 = CStr(strData(11))          'タイトルなしラジオボタン名３
                .mintRbnFlag4 = CInt(strData(12))        'タイトルなし合計フラグ４
                .mstrSumNm4 = CStr(strData(13))          'タイトルなし合計項目名
                .mstrRbnNm4 = CStr(strData(14))          'タイトルなしラジオボタン名４
                ' The last four fields are position and size, in the order X, Y, width, height.
                .mintLocationX = CInt(strData(15))
                .mintLocationY = CInt(strData(16))
                .mintSizeWidth = CInt(strData(17))
                .mintSizeHeight = CInt(strData(18))
            Else
                ' A definition with no comma, for example an empty string, only sets the flag to
                ' 0. Every other field of this slot keeps its earlier value.
                .mintFlag = 0
            End If
        End With
    End Sub
#End Region

#End Region

End Class
