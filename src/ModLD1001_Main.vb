' Holds the shared state of the LD1001 program: setting fields, function-key and tab-index
' constants, colours and captions for each processing mode, and single instances of the database
' helper classes and forms. Each of these instances is created when the module is first touched.
' main starts the message loop on mFrmLD1001, and other code reads and writes these globals
' instead of passing values around. Fncバイトカット trims text to a Shift_JIS byte length.
' subXml_ポイント変更設定_Read sets gint端末顧客PntEdt from an optional XML file and depends on gstrAPL_PATH
' already holding the application folder.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports LD1001.FrmLD1101_詳細

Module ModLD1001_Main

    ''' <summary>
    ''' Both names are Integer, because one As clause applies to every name in the list.
    ''' </summary>
    Public gintIni会社, gintIni店舗 As Integer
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

    Public gstrAPL_PATH As String

    '機能ボタンの色
    Public gcolFフリー As System.Drawing.Color = System.Drawing.Color.Black
    ''' <summary>
    ''' Button colour for each mode; each gcolF value shares its mode name with a gcolB background
    ''' and a caption constant below.
    ''' </summary>
    Public gcolF新規 As System.Drawing.Color = System.Drawing.Color.FromArgb(40, 255, 40)
    Public gcolF変更 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 130, 0)
    Public gcolF削除 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 0, 130)
    Public gcolF印字 As System.Drawing.Color = System.Drawing.Color.FromArgb(0, 130, 255)

    '画面背景色の設定
    Public gcolBフリー As System.Drawing.Color = System.Drawing.Color.FromArgb(235, 235, 235)
    Public gcolB新規 As System.Drawing.Color = System.Drawing.Color.FromArgb(190, 255, 190)
    Public gcolB変更 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 255, 190)
    Public gcolB削除 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 190, 255)
    Public gcolB印字 As System.Drawing.Color = System.Drawing.Color.FromArgb(190, 255, 255)

    '処理モードの表示文字列
    Public Const gstrフリー処理 As String = ""
    ''' <summary>
    ''' Caption text for each mode; the free mode has an empty caption.
    ''' </summary>
    Public Const gstr新規処理 As String = "[ 新規処理 ]"
    Public Const gstr変更処理 As String = "[ 変更処理 ]"
    Public Const gstr削除処理 As String = "[ 削除処理 ]"
    Public Const gstr印字処理 As String = "[ 出力処理 ]"

    'フォームの移動
    Public gintPoint_Old As Integer

    '移行を行う顧客コード保存
    Public gblnIkouKyaku As Boolean
    Public glngIkouKyaku As Long

    '機能ボタンの定数定義
    Public Const F終了 As Integer = 1
    Public Const F採番 As Integer = 2
    Public Const F中止 As Integer = 3
    Public Const Fフリー As Integer = 5
    Public Const F新規 As Integer = 6
    Public Const F変更 As Integer = 7
    Public Const F削除 As Integer = 8
    Public Const F出力 As Integer = 9
    Public Const F詳細 As Integer = 10
    Public Const F検索 As Integer = 11
    Public Const F実行 As Integer = 12
    Public Const F担当 As Integer = 13

    Public Const F設定 As Integer = 17

    Public Const F消去 As Integer = 20
    Public Const F郵便 As Integer = 15
    '2013/09/06 ﾎﾟｲﾝﾄ処理追加 ーー>
    Public Const Fﾎﾟｲﾝﾄ換算 As Integer = 22
    '2013/09/06 ﾎﾟｲﾝﾄ処理追加 <<ーー
    Public Const F店舗ＤＭ As Integer = 23

    '処理区分（mint処理区分の値）
    Public Enum Enm処理区分
        追加処理 = 1
        更新処理 = 2
        再登録処理 = 9
    End Enum

    '送信顧客ファイルのデータ種別
    Public Enum Enm送信データKind
        通信_追加 = 1
        通信_更新 = 2
        通信_削除 = 3
    End Enum

    'タブインデックスの定数定義
    Public Const C_会社 As Integer = 1
    Public Const C_顧客 As Integer = 2
    Public Const C_登録日 As Integer = 3
    Public Const C_最終買上日 As Integer = 4
    Public Const C_削除日 As Integer = 5
    Public Const C_履歴 As Integer = 6
    Public Const C_顧客名 As Integer = 7
    Public Const C_カナ As Integer = 8
    Public Const C_電話番号 As Integer = 9
    Public Const C_FAX番号 As Integer = 10
    Public Const C_携帯番号 As Integer = 11
    Public Const C_メール As Integer = 12
    Public Const C_メール1 As Integer = 13
    Public Const C_郵便番号 As Integer = 14
    Public Const C_住所1 As Integer = 15
    Public Const C_住所2 As Integer = 16
    Public Const C_住所3 As Integer = 17
    Public Const C_親番号 As Integer = 18
    Public Const C_加入店 As Integer = 19
    Public Const C_担当者 As Integer = 20
    ''' <summary>
    ''' C_紹介者 and C_入会日 are numbered 22 and 21, the reverse of their declaration order.
    ''' </summary>
    Public Const C_紹介者 As Integer = 22
    Public Const C_入会日 As Integer = 21
    Public Const C_買上集計 As Integer = 23
    Public Const C_DM送付 As Integer = 24
    Public Const C_メール送付 As Integer = 25
    Public Const C_顧客名属性 As Integer = 26
    Public Const C_生年月日 As Integer = 27
    Public Const C_性別 As Integer = 28
    Public Const C_結婚 As Integer = 29
    Public Const C_職業 As Integer = 30
    Public Const C_地区 As Integer = 31
    Public Const C_ランク As Integer = 32
    Public Const C_自由1 As Integer = 33
    Public Const C_自由2 As Integer = 34
    Public Const C_自由3 As Integer = 35
    Public Const C_自由4 As Integer = 36
    Public Const C_自由5 As Integer = 37
    Public Const C_自由6 As Integer = 38
    Public Const C_顧客名売掛 As Integer = 39
    Public Const C_売掛 As Integer = 40
    Public Const C_売掛親コード As Integer = 41
    Public Const C_得意先 As Integer = 42
    Public Const C_限度額 As Integer = 43
    Public Const C_締日1 As Integer = 44
    Public Const C_サイト1 As Integer = 45
    Public Const C_締日2 As Integer = 46
    Public Const C_サイト2 As Integer = 47
    Public Const C_締日3 As Integer = 48
    Public Const C_サイト3 As Integer = 49
    Public Const C_締日4 As Integer = 50
    Public Const C_サイト4 As Integer = 51
    Public Const C_顧客名その他 As Integer = 52
    Public Const C_売価区分 As Integer = 53
    Public Const C_最終ポイント日 As Integer = 54
    Public Const C_最終ポイント As Integer = 55
    Public Const C_備考 As Integer = 56
    Public Const C_ポイントランク As Integer = 57
    Public Const C_最終ポイント時 As Integer = 58
    Public Const C_有効日 As Integer = 59
    Public Const C_預りポイント As Integer = 60
    Public Const C_利用カード As Integer = 61
    ''' <summary>
    ''' C_END_TABLE equals C_利用カード, the last value of the 1 to 61 block; the constants from 62
    ''' upward lie beyond it.
    ''' </summary>
    Public Const C_END_TABLE As Integer = 61

    Public Const C_RTEL As Integer = 62
    Public Const C_RKANA As Integer = 63
    Public Const C_RNAME As Integer = 64
    Public Const C_RZIP As Integer = 65
    Public Const C_RADDR1 As Integer = 66
    Public Const C_RADDR2 As Integer = 67

    Public Const C_DMSW As Integer = 68

    Public Const C_MEMO2 As Integer = 69

    Public Const C_SIZE1 As Integer = 70
    Public Const C_SIZE2 As Integer = 71
    Public Const C_SIZE3 As Integer = 72
    Public Const C_SIZE4 As Integer = 73
    Public Const C_SIZE5 As Integer = 74
    Public Const C_PARKING As Integer = 75

    Public Const C_RYOSYU As Integer = 76
    Public Const C_UTANTO As Integer = 77

    ''' <summary>
    ''' Tab page indexes start at 0, unlike the control indexes above, which start at 1.
    ''' </summary>
    Public Const C_メインTab As Integer = 0
    Public Const C_属性Tab As Integer = 1
    Public Const C_売掛Tab As Integer = 2
    Public Const C_その他Tab As Integer = 3

    Public Const C_Main_カード As Integer = 1

    ''' <summary>
    ''' This is a separate 90 to 96 range; C_Main_地区 is also passed as the message number in
    ''' subXml_ポイント変更設定_Read.
    ''' </summary>
    Public Const C_Main_地区 As Integer = 90
    Public Const C_Main_自由1 As Integer = 91
    Public Const C_Main_自由2 As Integer = 92
    Public Const C_Main_自由3 As Integer = 93
    Public Const C_Main_自由4 As Integer = 94
    Public Const C_Main_自由5 As Integer = 95
    Public Const C_Main_自由6 As Integer = 96

    '実行時間取得用に開始日時、実行日時を格納
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer

    'システムステータス
    Public gstrName As String = "WELVOLOR_MATE"
    Public gstrVER As String = ""
    Public gstrPGMID As String = "LD1001"

    'DBサーバ接続用オブジェクト
    Public mcnnMate As New System.Data.OracleClient.OracleConnection

    'DBコントロールクラス　宣言
    Public gobjCommDB As New clsCommDB.mclsCommDB
    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjZipmf As New clsZIPMF.mclsZIPMF
    Public gobjSname As New clsSNAME.mclsSNAME
    Public gobjKmf As New clsKmfLD.mclsKmfLD
    Public gobjSKmf As New clsSKMF.mclsSKMF
    Public gobjTanto As New clsTANTO.mclsTANTO

    Public gobjPassWord As New cls共通.mFrmPassWord
    '郵便関連
    Public gobjFrm郵便 As New MT1060.frmMT1060

    'Ｊan連想変換用クラス
    Public gobj顧客JAN As New cls共通.mClsＪＡＮ管理

    '顧客検索用クラス
    Public gFrm顧客検索 As New Frm顧客検索.mFrm顧客検索

    'ＬＤ１１０１顧客新規・変更用クラス
    Public Frm詳細 As New FrmLD1101_詳細

    Public gbln強制終了 As Boolean = False     'インスタンス化されたフォームが終了された時の判断フラグ

    Public gblnDBOpen As Boolean = False        'KMF  に該当するデータが登録されたかを判別する

    'フリーコードの格納
    Public gstrFreeCode(5) As String

    Public gintIniYukoYear As Integer = 0

    '顧客コード構成
    Public gintNewKokyakuCD As Integer = 0
    Public gintKYAKU_Lable_CD As Integer = 0

    '顧客移行時の使用フラグ
    Public gintIkouSyori As Integer = 0

    '顧客別DM記入時の顧客店舗DM値
    Public gint顧客店舗DM As Integer = 0

    '顧客ポイント変更処理への移行項目設定
    Public gintPoint_ChgType As Integer = 0
    Public gintPoint_ChgDate As Integer = 0
    Public gstrPoint_Chg As String = ""     '来店ポイント　ON.OFF
    Public gdtbPoint As New System.Data.DataTable

    '顧客デフォルトポイントの設定（0:編集不可 1:編集可）
    Public gint顧客PintEdit As Integer = 0
    'ありえない顧客コードで、ポイント変更の解除を確認する
    Public glng顧客PintUnLock As Long = 9999999999999

    'KMF得意先等が選択された時にロックがかからないようにするフラグ
    Public gintKMF_ELASE As Integer = 0

    ''' <summary>
    ''' Customer point edit default read by subXml_ポイント変更設定_Read; it is 0 whenever the file is
    ''' missing or unreadable, or holds non-numeric text.
    ''' </summary>
    Public gint端末顧客PntEdt As Integer = 0
    Public gintPoint_Bfr As Integer = 0 '増減前ポイント　2013.08.29

    ''' <summary>
    ''' Entry point: Application.Run shows mFrmLD1001 and stays in its message loop until that form
    ''' closes, so the process ends when that form closes.
    ''' </summary>
    Public Sub main()
        Application.Run(New mFrmLD1001)
    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    'バイトカットして指定位置までの文字列を返す
    '改行コード、機種依存文字は文字を切り捨てないと正常に返らない
    Public Function Fncバイトカット(ByVal strDATA As String, ByVal intBYTE As Integer) As String
        ' Returns strDATA cut to at most intBYTE Shift_JIS bytes, and returns an empty string for
        ' Nothing. Byte counts, not character counts, decide the cut, so full-width characters use
        ' two bytes each.
        Dim Encoding As System.Text.Encoding
        Dim intDEFlen As Integer
        Dim bytData() As Byte

        Fncバイトカット = ""
        If strDATA Is Nothing = True Then
            Exit Function
        End If
        Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        intDEFlen = Encoding.GetByteCount(strDATA)

        ' Example: "ABあ" is 4 bytes, so any intBYTE of 4 or more returns it whole. An empty string
        ' has a count of 0 and is always returned as is.
        If intBYTE >= intDEFlen Then  '半角の為バイト数OK
            Fncバイトカット = strDATA                           '文字列全てを返す
        Else
            ' With "ABあ", intBYTE 2 returns "AB". intBYTE 3 decodes only three bytes, so the cut
            ' splits the two-byte character and leaves its first byte to the decoder.
            bytData = Encoding.GetBytes(strDATA)           'バイトデータに変換
            Fncバイトカット = Encoding.GetString(bytData, 0, intBYTE) '希望の位置までカットする
            '機種依存文字があった場合の調整
            If Fncバイトカット.EndsWith(CStr(ChrW(12539))) = True Then
                ' When the decoded tail is ChrW(12539), the cut is redone one byte shorter, so the
                ' result can fall one byte under intBYTE.
                Fncバイトカット = Encoding.GetString(bytData, 0, (intBYTE - 1)) '１文字落とす
            End If
        End If
    End Function
    ''' <summary>
    ''' Sets gint端末顧客PntEdt from the first Xmlポイント変更 element in a file under the INI folder. Every
    ''' failure path falls back to 0.
    ''' </summary>
    Public Sub subXml_ポイント変更設定_Read()
        Dim strXmlファイル As String
        Dim Xmllist As XmlNodeList
        Dim Xmldoc As New XmlDocument

        Dim str端末顧客ポイント As String
        Dim strERR As String

        ' The file name joins the assembly name with a fixed suffix, so renaming the executable
        ' changes which file is looked for.
        strXmlファイル = gstrAPL_PATH & "\INI\" & My.Application.Info.AssemblyName & "Aポイント変更設定.xml"

        If System.IO.File.Exists(strXmlファイル) = False Then
            gint端末顧客PntEdt = 0
            Exit Sub
        End If

        'xmlファイルよみこみ
        Try
            ' Setting XmlResolver to Nothing stops Load from fetching any external DTD or entity
            ' the file refers to.
            Xmldoc.XmlResolver = Nothing
            Xmldoc.Load(strXmlファイル)
            Xmllist = Xmldoc.DocumentElement.GetElementsByTagName("Xmlポイント変更")
            ' If no such element exists, Item(0) returns Nothing and reading InnerText throws; the
            ' Catch then sets the value to 0.
            str端末顧客ポイント = Xmllist.Item(0).InnerText

            '顧客別ポイント変更のデフォルト設定
            If IsNumeric(str端末顧客ポイント) = True Then
                ' CInt rounds fractional text, so "1.5" becomes 2. Numeric text outside the
                ' Integer range throws and ends in the Catch.
                gint端末顧客PntEdt = CInt(str端末顧客ポイント)
            Else
                gint端末顧客PntEdt = 0
            End If

        Catch ex As Exception
            ' The value is reset before the message lookup, so a failed lookup still leaves 0. The
            ' message is shown only when FncGET_MSG returns True; otherwise the error produces no
            ' message.
            gint端末顧客PntEdt = 0
            If gobjCommDB.FncGET_MSG(C_Main_地区, 0) = True Then
                strERR = gobjCommDB.mstrMsg_1
                MsgBox(strERR)
                Exit Sub
            End If
        End Try

    End Sub
End Module
