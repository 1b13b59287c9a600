' Handles the start and end of the customer master maintenance form. On load it opens the database
' through gobjCommDB when the form's connection is still closed. It then hands that connection and
' gobjCommDB to six helper objects, copies the XML initial settings into globals and reads a set
' of company switches from the name table. When shown, it binds field index constants to text
' boxes, attaches focus handlers, fills the header and function-key panels, sets the processing
' mode, loops until a staff code is present and decides whether the last-point field is editable.
' On close it writes three settings back, ends the common session and closes the connection.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports cntHaedPanel
Imports cntFkeyPanel
Imports System.Data.OracleClient
Imports clsCommDB

Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only staff code, staff level and the last CSV write path go back into Xml初期設定; every other
    ''' setting read in Load is one-way. The three are assigned before psb共通終了 runs, and the
    ''' connection is closed before gobjCommDB is released.
    ''' </summary>
    Private Sub mFrmLD1001_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        With gobjCommDB
            ' Format with "#0" turns a staff code of 1234 into "1234" and 0 into "0", so the XML
            ' value is never empty.
            .Xml初期設定.Xml担当者 = Format(glngIni担当者, "#0")
            .Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
            .Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast
            .psb共通終了()
            .mcnnMate.Close()
        End With
        '-----------------------------------------------------------------------------------
        'メモリ解放
        '-----------------------------------------------------------------------------------
        gobjCommDB = Nothing
        ' The helpers hold references to the same connection and common object, so all of them are
        ' cleared along with gobjCommDB.
        gobjTenpo = Nothing
        gobjKmf = Nothing
        gobjSKmf = Nothing
        gobjZipmf = Nothing
        gobjSname = Nothing
        gobjTanto = Nothing
    End Sub

    Private Sub mFrmLD1001_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ''/ DB Open
        With gobjCommDB
            ' This checks the form's own mcnnMate, not gobjCommDB's. It is filled from gobjCommDB
            ' only after a successful open. While it is closed, the startup path is set and the
            ' common start and DB open run. Otherwise the path stored earlier in gobjCommDB is
            ' reused.
            If mcnnMate.State = ConnectionState.Closed Then
                gstrAPL_PATH = System.Windows.Forms.Application.StartupPath
                .mstrPATH = gstrAPL_PATH
                If .pfc共通開始(Nothing) = False Then
                    ' On this failure Load exits without setting gbln強制終了, and the helper wiring
                    ' and settings load below are skipped.
                    MsgBox("プログラム開始できませんでした。強制終了いたします。")
                    Exit Sub
                End If
                '///////////////////////////////////////////////////////////////////////////////
                'DB OPEN処理
                If .pfcDBOpen = False Then
                    ' Unlike the common-start failure above, this path sets gbln強制終了 before
                    ' leaving Load.
                    MsgBox("データベースに接続できませんでした。強制終了いたします。")
                    gbln強制終了 = True
                    Exit Sub
                End If
                ' Keeping the opened connection on the form makes the State check above take the
                ' Else branch on a later Load.
                mcnnMate = .mcnnMate
                gblnDBOpen = True
            Else
                gstrAPL_PATH = .mstrPATH
            End If
        End With

        ' Placed after the open branch so each helper receives the connection that is now open, or
        ' the existing one when the form's connection was already open.
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjZipmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSname.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate

        ' Each helper also gets the common DB object itself, so all helpers share one gobjCommDB
        ' instance.
        gobjTenpo.mobjcommDB = gobjCommDB
        gobjKmf.mobjcommDB = gobjCommDB
        gobjSKmf.mobjcommDB = gobjCommDB
        gobjZipmf.mobjcommDB = gobjCommDB
        gobjSname.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB

        With gobjCommDB
            'システム日付取得
            Call .pfcGetSysdate()

            ' pfcGetSysdate must run first, because the start date and time are read from fields
            ' that the call fills.
            gintSTART_Date = .mintSYSDATE
            gintSTART_Time = .mintSYSDATE_Time


            ' 初期設定をメモリにロード
            gintIni会社 = .Xml初期設定.Xml会社
            gintIni店舗 = .Xml初期設定.Xml店舗
            gstrIni名称 = .Xml初期設定.Xml名称
            gintIni端末 = .Xml初期設定.Xml端末
            gstrIni端末名称 = .Xml初期設定.Xml端末名称
            glngIni担当者 = .Xml初期設定.Xml担当者
            gintInt複数起動 = .Xml初期設定.Xml複数起動
            gstrIniオラクル = .Xml初期設定.Xmlオラクル


            gstrIniCSV_READ_PATH = .Xml初期設定.XmlCSV_READ_PATH
            gstrIniCSV_READ_PATHLast = .Xml初期設定.XmlCSV_READ_PATHLast
            gintIniCSV_READ_Last = .Xml初期設定.XmlCSV_READ_Last

            gstrIniCSV_WRITE_PATH = .Xml初期設定.XmlCSV_WRITE_PATH
            gstrIniCSV_WRITE_PATHLast = .Xml初期設定.XmlCSV_WRITE_PATHLast

            gintIniCSV_WRITE_Last = .Xml初期設定.XmlCSV_WRITE_Last

            gstrIniEXCEL_PATH = .Xml初期設定.XmlEXCEL_PATH
            gstrIniPDF_PATH = .Xml初期設定.XmlPDF_PATH
            gstrIniLOG_PATH = .Xml初期設定.XmlLOG_PATH
            gstrIniLOG = .Xml初期設定.XmlLOG

            gintIni端末Level = .Xml初期設定.Xml端末Level
            gintIni担当Level = .Xml初期設定.Xml担当Level

            gintIniメンテMode = .Xml初期設定.XmlメンテMode
            gblnIni実行chk = .Xml初期設定.Xml実行チェック
            gintIniSuperPassWord = .Xml初期設定.XmlSuperPassWord
            gintIniPrintNo = .Xml初期設定.XmlPrintNo
            gintIni検索 = .Xml初期設定.Xml検索

            gintIni処理店舗 = .Xml初期設定.Xml処理店舗

        End With

        With gobjSname
            ' Every lookup below uses only slot 0 of mudtSNAME.
            Dim subCNT As Integer = 0

            ' Each lookup follows the same pattern. It clears all entries, sets company, main key
            ' 999 and one sub key in slot 0, calls fncその他名_get, and copies the values only on
            ' True. On False the global keeps whatever value it already had.
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 1
            If gobjSname.fncその他名_get() = True Then
                ' CInt on the Decimal VALUE1 rounds to the nearest even integer on a tie, so 2.5
                ' becomes 2 and 3.5 becomes 4.
                gintIniYukoYear = CInt(.mudtSNAME(subCNT).mdecVALUE1)
            End If
            '顧客コード　自動採番　区分46-->ON  OFF=3
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 46
            If gobjSname.fncその他名_get() = True Then
                ' Sub key 46 uses the same slot-0 pattern. Only VALUE1 is taken.
                gintNewKokyakuCD = CInt(.mudtSNAME(subCNT).mdecVALUE1)
            End If

            '決算後処理　区分63-->ON  OFF=3 " 店舗05汐留後処理　
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 63     '決算後処理 区分=63
            If gobjSname.fncその他名_get() = True Then
                ' Sub key 63 sets gintKYAKU_Lable_CD from VALUE1.
                gintKYAKU_Lable_CD = CInt(.mudtSNAME(subCNT).mdecVALUE1)
            End If

            '移行後処理　区分1=147-->ON  OFF=3 " 店舗04御幸 移行後処理　
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 147 '移行後処理 区分=147
            If gobjSname.fncその他名_get() = True Then
                ' Sub key 147 fills gintIkouSyori from VALUE1.
                gintIkouSyori = CInt(.mudtSNAME(subCNT).mdecVALUE1) '移行後処理選択区分 2007/06/14
            End If

            '顧客店舗ＤＭ区分1=149-->ON  OFF=3 " "顧客　店舗ＤＭ "
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 149 '顧客店舗DM区分
            If gobjSname.fncその他名_get() = True Then
                ' Sub key 149 fills gint顧客店舗DM from VALUE1.
                gint顧客店舗DM = CInt(.mudtSNAME(subCNT).mdecVALUE1) '顧客店舗DM選択区分 2008/12/04
            End If

            'ポイント変更　区分1=155-->0 or 1 or 2 ON  OFF=3
            '有効日取得 "顧客　ポイント変更区分 "
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 155 '顧客ポイント変更区分
            If gobjSname.fncその他名_get() = True Then
                ' Sub key 155 is the only lookup that takes three values: VALUE1, VALUE2 and the
                ' name text. Shown later calls SubPoint_Chg_get only when gintPoint_ChgType is 2.
                gintPoint_ChgType = CInt(.mudtSNAME(subCNT).mdecVALUE1) '顧客標準ポイント変更区分
                gintPoint_ChgDate = CInt(.mudtSNAME(subCNT).mdecVALUE2) '顧客標準ポイント変更完了期間
                gstrPoint_Chg = .mudtSNAME(subCNT).mstrNM               '名称 XML取得顧客標準ポイント保存ファイル
            End If

            '顧客　標準ポイント変更区分
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 169 '顧客標準ポイント　変更区分
            If gobjSname.fncその他名_get() = True Then
                ' Sub key 169 sets the edit switch from VALUE1 and a staff code from VALUE2. Shown
                ' compares that staff code with the logged-in staff to enable the last-point
                ' field.
                gint顧客PintEdit = CInt(.mudtSNAME(subCNT).mdecVALUE1) '顧客標準ポイント変更区分
                glng顧客PintUnLock = CLng(.mudtSNAME(subCNT).mdecVALUE2) '顧客標準ポイント変更区分(ロックは担当者コード)
            End If
            ' Runs whether or not the two point lookups above succeeded.
            Call subXml_ポイント変更設定_Read() '顧客標準ポイント設定ファイルロード

            '顧客マスタ上代操作区分
            gobjSname.subその他名_Clear_All()
            .mudtSNAME(subCNT).mintKAISYA = gintIni会社     '会社番号
            .mudtSNAME(subCNT).mintMAIN = 999               '区分
            .mudtSNAME(subCNT).mlngSUB = 176 '顧客マスタ上代操作区分
            If gobjSname.fncその他名_get() = True Then
                ' The last switch, sub key 176, fills gintKMF_ELASE from VALUE1.
                gintKMF_ELASE = CInt(.mudtSNAME(subCNT).mdecVALUE1)
            End If
        End With

    End Sub

    Private Sub FrmLD1001_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim i As Integer

        ' ProductVersion comes from the assembly, so the header shows "Ver " followed by that
        ' version string.
        gstrVER = "Ver " & Me.ProductVersion
        ' Mono shows the form before it gives the first field focus, so focus is set here, before
        ' the field handlers are attached, as Windows has it by now.
        txt顧客コード.Focus()

        '初期処理
        '項目コントロールを指定
        cntTextBox(C_会社) = Nothing
        ' cntTextBox is indexed by the C_ constants. Entries set to Nothing are items with no text
        ' box: 会社 and the three check boxes 買上集計, メール送付 and 売掛.
        cntTextBox(C_顧客) = txt顧客コード
        cntTextBox(C_登録日) = txt登録日
        cntTextBox(C_最終買上日) = txt最終買上日
        cntTextBox(C_削除日) = txt削除日
        cntTextBox(C_履歴) = txt履歴コード
        cntTextBox(C_顧客名) = txt顧客名
        cntTextBox(C_カナ) = txtカナ名
        cntTextBox(C_電話番号) = txt電話番号
        cntTextBox(C_FAX番号) = txtFAX番号

        cntTextBox(C_携帯番号) = txt携帯番号
        cntTextBox(C_メール) = txtメールアドレス
        cntTextBox(C_メール1) = txtメールアドレス１
        cntTextBox(C_郵便番号) = txt郵便番号
        cntTextBox(C_住所1) = txt住所１
        cntTextBox(C_住所2) = txt住所２
        cntTextBox(C_住所3) = txt住所３
        cntTextBox(C_親番号) = txt親番号
        cntTextBox(C_加入店) = txt加入店
        cntTextBox(C_担当者) = txt担当者

        cntTextBox(C_紹介者) = txt紹介者
        cntTextBox(C_入会日) = txt入会日
        cntTextBox(C_買上集計) = Nothing
        cntTextBox(C_メール送付) = Nothing
        cntTextBox(C_顧客名属性) = txt顧客名属性

        cntTextBox(C_生年月日) = txt生年月日
        cntTextBox(C_性別) = txt性別
        cntTextBox(C_結婚) = txt結婚
        cntTextBox(C_職業) = txt職業
        cntTextBox(C_地区) = txt地区
        cntTextBox(C_ランク) = txtランク
        cntTextBox(C_自由1) = txt自由１
        cntTextBox(C_自由2) = txt自由２
        cntTextBox(C_自由3) = txt自由３
        cntTextBox(C_自由4) = txt自由４

        cntTextBox(C_自由5) = txt自由５
        cntTextBox(C_自由6) = txt自由６
        cntTextBox(C_顧客名売掛) = txt顧客名売掛
        cntTextBox(C_売掛) = Nothing
        cntTextBox(C_売掛親コード) = txt売掛親コード
        cntTextBox(C_得意先) = txt得意先
        cntTextBox(C_限度額) = txt限度額
        cntTextBox(C_締日1) = txt締日１
        cntTextBox(C_サイト1) = txtサイト１
        cntTextBox(C_締日2) = txt締日２

        cntTextBox(C_サイト2) = txtサイト２
        cntTextBox(C_締日3) = txt締日３
        cntTextBox(C_サイト3) = txtサイト３
        cntTextBox(C_締日4) = txt締日４
        cntTextBox(C_サイト4) = txtサイト４
        cntTextBox(C_顧客名その他) = txt顧客名その他
        cntTextBox(C_売価区分) = txt売価区分
        cntTextBox(C_最終ポイント日) = txt最終ﾎﾟｲﾝﾄ更新日
        cntTextBox(C_最終ポイント) = txt最終ﾎﾟｲﾝﾄ
        cntTextBox(C_備考) = txt備考

        cntTextBox(C_ポイントランク) = txtポイントランク
        cntTextBox(C_最終ポイント時) = txt最終ポイント時間
        cntTextBox(C_有効日) = txt有効日
        cntTextBox(C_預りポイント) = txt預りポイント
        cntTextBox(C_利用カード) = txtご利用カード
        cntTextBox(C_DM送付) = txtDM

        cntTextBox(C_RTEL) = txtRTEL
        cntTextBox(C_RKANA) = txtRKANA
        cntTextBox(C_RNAME) = txtRNAME
        cntTextBox(C_RZIP) = txtRZIP
        cntTextBox(C_RADDR1) = txtRADDR1
        cntTextBox(C_RADDR2) = txtRADDR2
        cntTextBox(C_DMSW) = txtDMSW


        cntTextBox(C_MEMO2) = txtMEMO2
        cntTextBox(C_SIZE1) = txtSIZE1
        cntTextBox(C_SIZE2) = txtSIZE2
        cntTextBox(C_SIZE3) = txtSIZE3
        cntTextBox(C_SIZE4) = txtSIZE4
        cntTextBox(C_SIZE5) = txtSIZE5


        cntTextBox(C_PARKING) = txtPARKING
        cntTextBox(C_RYOSYU) = txtRYOSYU
        cntTextBox(C_UTANTO) = txtUTANTO

        'for文で項目数分セットする
        For i = 2 To mintMax_項目
            ' The Nothing test keeps AddHandler off a null entry, which would otherwise throw.
            If cntTextBox(i) IsNot Nothing Then
                'テキストボックスにイベントをつける
                AddHandler cntTextBox(i).Leave, AddressOf subTextBox_Leave
                AddHandler cntTextBox(i).GotFocus, AddressOf subTextBox_GotFocus
                AddHandler cntTextBox(i).LostFocus, AddressOf subTextBox_LostFocus
                AddHandler cntTextBox(i).MouseClick, AddressOf subTextBox_MouseClick
            Else
                ' Only the three check-box indices get a GotFocus handler here. Any other index in
                ' 2..mintMax_項目 left as Nothing gets no handler at all.
                Select Case i
                    Case C_買上集計 ' 買上履歴集計
                        AddHandler chk買上履歴集計.GotFocus, AddressOf CheckBox_GotFocus
                    Case C_メール送付 'メール送付
                        AddHandler chkメール送付.GotFocus, AddressOf CheckBox_GotFocus
                    Case C_売掛 '売掛フラグ
                        AddHandler chk売掛.GotFocus, AddressOf CheckBox_GotFocus
                End Select
            End If
        Next i

        'HEADERを初期化
        CntHP.mcntHP_Init()
        CntFP.mcntFP_Init()

        ' Header slots 0 to 8 are all filled before mcntHP_Disp draws them. Slot 8 is read again
        ' later as the staff code.
        CntHP.mcntHP_NAME(0) = "顧客マスター メンテナンス"
        CntHP.mcntHP_NAME(1) = gstrName
        CntHP.mcntHP_NAME(2) = gstrVER
        CntHP.mcntHP_NAME(3) = "店舗番号:"
        ' "####0" prints store 5 as "5" and 0 as "0", with no leading padding.
        CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")
        CntHP.mcntHP_NAME(5) = "端末番号:"
        CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")
        CntHP.mcntHP_NAME(7) = "担当者:"
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")

        CntHP.mcntHP_Disp()

        'ファンクションキー表示
        CntFP.mcntFPintF_FUNC(0) = True
        ' Every key gets an enable flag, a label "F" & n, a caption and colours. Several entries
        ' share a label: F1 is used for 終了 and 担当者, F3 for 中止 and 郵便登録, F5 for フリー and 設定, F8 for
        ' 削除 and 消去, F10 for 詳細 and P換算, F11 for 顧客検索 and 店舗ＤＭ. Here they differ only by their
        ' enable flags.
        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F" & 1
        CntFP.mcntFPstrB_NAME(F終了) = "終了"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        CntFP.mcntFPintF_FUNC(F中止) = False
        CntFP.mcntFPstrL_NAME(F中止) = "F" & 3
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = Color.Red

        CntFP.mcntFPintF_FUNC(Fフリー) = True
        CntFP.mcntFPstrL_NAME(Fフリー) = "F" & 5
        CntFP.mcntFPstrB_NAME(Fフリー) = "フリー"
        CntFP.mcntFPcolBColor(Fフリー) = gcolBフリー
        CntFP.mcntFPcolFColor(Fフリー) = gcolFフリー

        CntFP.mcntFPintF_FUNC(F新規) = True
        CntFP.mcntFPstrL_NAME(F新規) = "F" & 6
        CntFP.mcntFPstrB_NAME(F新規) = "新規"
        CntFP.mcntFPcolBColor(F新規) = gcolB新規
        CntFP.mcntFPcolFColor(F新規) = gcolF新規

        CntFP.mcntFPintF_FUNC(F変更) = True
        CntFP.mcntFPstrL_NAME(F変更) = "F" & 7
        CntFP.mcntFPstrB_NAME(F変更) = "変更"
        CntFP.mcntFPcolBColor(F変更) = gcolB変更
        CntFP.mcntFPcolFColor(F変更) = gcolF変更

        CntFP.mcntFPintF_FUNC(F削除) = True
        CntFP.mcntFPstrL_NAME(F削除) = "F" & 8
        CntFP.mcntFPstrB_NAME(F削除) = "削除"
        CntFP.mcntFPcolBColor(F削除) = gcolB削除
        CntFP.mcntFPcolFColor(F削除) = gcolF削除

        CntFP.mcntFPintF_FUNC(F出力) = True
        CntFP.mcntFPstrL_NAME(F出力) = "F" & 9
        CntFP.mcntFPstrB_NAME(F出力) = "出力"
        CntFP.mcntFPcolBColor(F出力) = gcolB印字
        CntFP.mcntFPcolFColor(F出力) = gcolF印字

        CntFP.mcntFPintF_FUNC(F詳細) = False
        CntFP.mcntFPstrL_NAME(F詳細) = "F" & 10
        CntFP.mcntFPstrB_NAME(F詳細) = "詳細"
        CntFP.mcntFPcolBColor(F詳細) = Color.LightGray
        CntFP.mcntFPcolFColor(F詳細) = Color.Black

        CntFP.mcntFPintF_FUNC(F検索) = False
        CntFP.mcntFPstrL_NAME(F検索) = "F" & 11
        CntFP.mcntFPstrB_NAME(F検索) = "顧客検索"
        CntFP.mcntFPcolBColor(F検索) = Color.LightGray
        CntFP.mcntFPcolFColor(F検索) = Color.Black

        CntFP.mcntFPintF_FUNC(F実行) = False
        CntFP.mcntFPstrL_NAME(F実行) = "F" & 12
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen

        CntFP.mcntFPintF_FUNC(F担当) = True
        CntFP.mcntFPstrL_NAME(F担当) = "F" & 1
        CntFP.mcntFPstrB_NAME(F担当) = "担当者"
        CntFP.mcntFPcolBColor(F担当) = Color.LightGray
        CntFP.mcntFPcolFColor(F担当) = Color.Black

        CntFP.mcntFPintF_FUNC(F設定) = True
        CntFP.mcntFPstrL_NAME(F設定) = "F" & 5
        CntFP.mcntFPstrB_NAME(F設定) = "設定"
        CntFP.mcntFPcolBColor(F設定) = Color.LightGray
        CntFP.mcntFPcolFColor(F設定) = Color.Black

        CntFP.mcntFPintF_FUNC(F採番) = False
        CntFP.mcntFPstrL_NAME(F採番) = "F" & 2
        CntFP.mcntFPstrB_NAME(F採番) = "自動採番"
        CntFP.mcntFPcolBColor(F採番) = Color.White
        CntFP.mcntFPcolFColor(F採番) = Color.DarkViolet

        CntFP.mcntFPintF_FUNC(F郵便) = False
        CntFP.mcntFPstrL_NAME(F郵便) = "F" & 3
        CntFP.mcntFPstrB_NAME(F郵便) = "郵便登録"
        CntFP.mcntFPcolBColor(F郵便) = Color.LightPink
        CntFP.mcntFPcolFColor(F郵便) = Color.Red

        CntFP.mcntFPintF_FUNC(F店舗ＤＭ) = False
        CntFP.mcntFPstrL_NAME(F店舗ＤＭ) = "F" & 11
        CntFP.mcntFPstrB_NAME(F店舗ＤＭ) = "店舗ＤＭ"
        CntFP.mcntFPcolBColor(F店舗ＤＭ) = Color.LightGray
        CntFP.mcntFPcolFColor(F店舗ＤＭ) = Color.Black

        CntFP.mcntFPintF_FUNC(Fﾎﾟｲﾝﾄ換算) = False
        CntFP.mcntFPstrL_NAME(Fﾎﾟｲﾝﾄ換算) = "F" & 10
        CntFP.mcntFPstrB_NAME(Fﾎﾟｲﾝﾄ換算) = "P換算"
        CntFP.mcntFPcolBColor(Fﾎﾟｲﾝﾄ換算) = gcolB印字
        CntFP.mcntFPcolFColor(Fﾎﾟｲﾝﾄ換算) = Color.Red

        CntFP.mcntFPintF_FUNC(F消去) = False
        CntFP.mcntFPstrL_NAME(F消去) = "F" & 8
        CntFP.mcntFPstrB_NAME(F消去) = "消去"
        CntFP.mcntFPcolBColor(F消去) = Color.LightCoral
        CntFP.mcntFPcolFColor(F消去) = Color.Red

        ' Fkey keeps a copy of flags 1 to 24. subFkey_Function writes this copy back to the panel.
        For i = 1 To 24
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next i

        CntFP.cntsubFP_Disp(1)

        'フォーカスをセット
        mconCONTROL = txt顧客コード

        '処理区分
        mint処理区分 = フリー
        ' The mode is first forced to フリー and applied, and only then are the screen definition and
        ' initial display loaded.
        sub処理区分画面設定()

        'XMLファイルの読み込み
        subXml_画面定義_Read()

        '画面初期表示
        sub画面初期化()

        ' A メンテMode below 3 replaces フリー and is applied again. For example, 1 becomes the mode,
        ' while 3 or more leaves フリー in place.
        If gintIniメンテMode < 3 Then
            mint処理区分 = gintIniメンテMode
            sub処理区分画面設定()
        End If

        ' The first staff lookup runs before the header's staff slot is refreshed from glngIni担当者.
        Call subTANTO_Get(False)

        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")
        ' CLng parses header slot 8, so a text of "0" keeps the loop calling subTANTO_Get. The
        ' form goes on only once that slot holds a positive number.
        Do While CLng(CntHP.mcntHP_NAME(8)) <= 0
            Call subTANTO_Get(False)
        Loop
        ' Redraws the header so the staff code checked above is what is shown.
        CntHP.mcntHP_Disp()

        txt顧客コード.Focus()

        NnsTextBox.NnsTextBox.NnsExitCheckSh = True

        lbl処理区分.BringToFront()

        'キャンセルフラグ初期化
        mblnChk_Cancel = False
        ' Only type 2 loads the saved standard-point file. Every other value skips this step.
        Select Case gintPoint_ChgType '顧客標準ポイント変更可（日付として処理）
            Case 2     '顧客標準ポイント更新される場合、
                Call SubPoint_Chg_get() ' 顧客標準ポイント保存ファイルの存在を
        End Select

        ' The field is locked only when the switch is 1, the staff code from sub key 169 differs
        ' from the logged-in one and the terminal flag is not 1. For example, unlock code 1234
        ' with staff 5678 and terminal flag 0 disables it. Any switch value other than 1 enables
        ' it.
        If gint顧客PintEdit = 1 Then '顧客標準ポイント変更可（日付として処理）
            If glng顧客PintUnLock = glngIni担当者 Then
                txt最終ﾎﾟｲﾝﾄ.Enabled = True
            Else
                If gint端末顧客PntEdt = 1 Then
                    txt最終ﾎﾟｲﾝﾄ.Enabled = True
                Else
                    txt最終ﾎﾟｲﾝﾄ.Enabled = False
                    ' Besides disabling the text box, item 50 of gobjKmf's mbln有効 is cleared.
                    gobjKmf.mbln有効(50) = False
                End If
            End If
        Else
            txt最終ﾎﾟｲﾝﾄ.Enabled = True
        End If
    End Sub


    'Fキーの生成
    Private Sub subFkey_Function()
        ' Pushes the saved Fkey flags 1 to 24 back onto the panel and redraws it. A caller can
        ' change Fkey entries and then call this to refresh the keys.
        Dim i As Integer

        For i = 1 To 24
            Me.CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next i

        Me.CntFP.cntsubFP_Disp(1)
    End Sub

End Class
