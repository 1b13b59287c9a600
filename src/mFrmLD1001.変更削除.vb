' Copies the customer maintenance screen into the first record of the shared gobjKmf object, then
' runs its change or erase routines for update, deletion, migrated-customer deletion and erasure.
' Each save path sets the key fields, the terminal, program and company on gobjKmf before calling
' Fnc顧客_変更. After a successful call it records point history through sub顧客ポイント履歴 and then sends
' the customer with the matching send kind, so a failed update skips both. The screen reset clears
' every control, restores function keys, resets the migrated-customer globals and re-applies the
' processing mode, while the postal helper round-trips address text through a modal dialog.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.OracleClient
Imports System.ComponentModel
Imports cntHaedPanel
Imports cntFkeyPanel
Imports NnsTextBox

Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '   SUBROUTINE NAME : 変更処理
    '-------------------------------------------------------------------------------
    Private Function fnc変更処理() As Boolean
        ' Ret stays True only when the update succeeds; it then takes the result of the send step.
        Dim Ret As Boolean = True
        Dim lngPOINT As Integer
        Dim bln有効 As Boolean
        With gobjKmf
            ' Every field of mudtKMF(0) is overwritten from a control, so values loaded earlier
            ' survive only in the optional fields whose flag is off.
            .mudtKMF(0).mintKAISYA = gintIni会社
            .mudtKMF(0).mintTENPO = gintIni処理店舗
            ' The zero-date placeholder cannot go through CDate, so it maps to 0; any other text
            ' is reformatted as a yyyyMMdd integer.
            If txt最終買上日.Text = "0000/00/00" Then
                .mudtKMF(0).mintUDATE = 0
            Else
                .mudtKMF(0).mintUDATE = CInt(Format(CDate(txt最終買上日.Text), "yyyyMMdd"))
            End If
            ' Each numeric field is zeroed before TryParse, so empty or unparseable text stores 0
            ' rather than a value left over from a previous record.
            .mudtKMF(0).mlngCD = 0
            Long.TryParse(txt履歴コード.Text, .mudtKMF(0).mlngCD)
            .mudtKMF(0).mlngCCD = 0
            Long.TryParse(txt顧客コード.Text, .mudtKMF(0).mlngCCD)
            .mudtKMF(0).mstrNM = txt顧客名.Text.Trim
            ' The trimmed kana goes through Fncバイトカット with a limit of 20 before it is stored.
            .mudtKMF(0).mstrKANA = Fncバイトカット(txtカナ名.Text.Trim, 20)
            .mudtKMF(0).mstrTEL = txt電話番号.Text.Trim
            .mudtKMF(0).mstrKEITAI = txt携帯番号.Text.Trim
            .mudtKMF(0).mstrFAX = txtFAX番号.Text.Trim
            .mudtKMF(0).mstrMAIL = txtメールアドレス.Text.Trim
            .mudtKMF(0).mstrMAIL1 = txtメールアドレス１.Text.Trim
            .mudtKMF(0).mstrZIPCD = txt郵便番号.Text.Trim
            .mudtKMF(0).mstrADDR1 = txt住所１.Text.Trim
            .mudtKMF(0).mstrADDR2 = txt住所２.Text.Trim
            .mudtKMF(0).mstrADDR3 = txt住所３.Text.Trim
            .mudtKMF(0).mlngOYACD = 0
            Long.TryParse(txt親番号.Text, .mudtKMF(0).mlngOYACD)
            ' This later assignment replaces the store set above, so the stored value is the
            ' parsed join store, or 0 when that box is empty.
            .mudtKMF(0).mintTENPO = 0
            Integer.TryParse(txt加入店.Text, .mudtKMF(0).mintTENPO)
            .mudtKMF(0).mintTANTO = 0
            Integer.TryParse(txt担当者.Text, .mudtKMF(0).mintTANTO)
            .mudtKMF(0).mlngSYOKAISYA = 0
            Long.TryParse(txt紹介者.Text, .mudtKMF(0).mlngSYOKAISYA)
            .mudtKMF(0).mintNYUKAI = 0
            ' Slashes are removed so that a yyyy/MM/dd entry becomes the integer yyyyMMdd; the
            ' birth date below is handled the same way.
            Integer.TryParse(Replace(txt入会日.Text, "/", ""), .mudtKMF(0).mintNYUKAI)
            .mudtKMF(0).mintSEX = 0
            Integer.TryParse(txt性別.Text, .mudtKMF(0).mintSEX)
            .mudtKMF(0).mintMARR = 0
            Integer.TryParse(txt結婚.Text, .mudtKMF(0).mintMARR)
            .mudtKMF(0).mintTYMD = 0
            Integer.TryParse(Replace(txt生年月日.Text, "/", ""), .mudtKMF(0).mintTYMD)
            .mudtKMF(0).mintSYKGYO = 0
            Integer.TryParse(txt職業.Text, .mudtKMF(0).mintSYKGYO)
            .mudtKMF(0).mintCHIKU = 0
            Integer.TryParse(txt地区.Text, .mudtKMF(0).mintCHIKU)
            .mudtKMF(0).mintRANK = 0
            Integer.TryParse(txtランク.Text, .mudtKMF(0).mintRANK)
            .mudtKMF(0).mintSKUBN1 = 0
            Integer.TryParse(txt自由１.Text, .mudtKMF(0).mintSKUBN1)
            .mudtKMF(0).mintSKUBN2 = 0
            Integer.TryParse(txt自由２.Text, .mudtKMF(0).mintSKUBN2)
            .mudtKMF(0).mintSKUBN3 = 0
            Integer.TryParse(txt自由３.Text, .mudtKMF(0).mintSKUBN3)
            .mudtKMF(0).mintSKUBN4 = 0
            Integer.TryParse(txt自由４.Text, .mudtKMF(0).mintSKUBN4)
            .mudtKMF(0).mintSKUBN5 = 0
            Integer.TryParse(txt自由５.Text, .mudtKMF(0).mintSKUBN5)
            .mudtKMF(0).mintSKUBN6 = 0
            Integer.TryParse(txt自由６.Text, .mudtKMF(0).mintSKUBN6)
            If chk買上履歴集計.Checked = True Then
                .mudtKMF(0).mintMEIFLG = 1
            Else
                .mudtKMF(0).mintMEIFLG = 0
            End If
            .mudtKMF(0).mintDMFLG = 0
            Integer.TryParse(txtDM.Text, .mudtKMF(0).mintDMFLG)
            If chkメール送付.Checked = True Then
                .mudtKMF(0).mintMAILFLG = 1
            Else
                .mudtKMF(0).mintMAILFLG = 0
            End If
            .mudtKMF(0).mintBKKUBN = 0
            Integer.TryParse(txt売価区分.Text, .mudtKMF(0).mintBKKUBN)
            ' The mapping is inverted: a ticked credit box stores 0 and an unticked one stores 1.
            If chk売掛.Checked = True Then
                .mudtKMF(0).mintKAKFLG = 0
            Else
                .mudtKMF(0).mintKAKFLG = 1
            End If
            .mudtKMF(0).mlngUOYACD = 0
            Long.TryParse(txt売掛親コード.Text, .mudtKMF(0).mlngUOYACD)
            .mudtKMF(0).mdecGENDO = 0
            ' Thousands separators are removed before parsing, so "1,000,000" becomes 1000000.
            Decimal.TryParse(Replace(txt限度額.Text, ",", ""), .mudtKMF(0).mdecGENDO)
            .mudtKMF(0).mintSIME1 = 0
            Integer.TryParse(txt締日１.Text, .mudtKMF(0).mintSIME1)
            .mudtKMF(0).mintSITE1 = 0
            Integer.TryParse(txtサイト１.Text, .mudtKMF(0).mintSITE1)
            .mudtKMF(0).mintSIME2 = 0
            Integer.TryParse(txt締日２.Text, .mudtKMF(0).mintSIME2)
            .mudtKMF(0).mintSITE2 = 0
            Integer.TryParse(txtサイト２.Text, .mudtKMF(0).mintSITE2)
            .mudtKMF(0).mintSIME3 = 0
            Integer.TryParse(txt締日３.Text, .mudtKMF(0).mintSIME3)
            .mudtKMF(0).mintSITE3 = 0
            Integer.TryParse(txtサイト３.Text, .mudtKMF(0).mintSITE3)
            .mudtKMF(0).mintSIME4 = 0
            Integer.TryParse(txt締日４.Text, .mudtKMF(0).mintSIME4)
            .mudtKMF(0).mintSITE4 = 0
            Integer.TryParse(txtサイト４.Text, .mudtKMF(0).mintSITE4)
            .mudtKMF(0).mintKYAKUKUBN = 0
            Integer.TryParse(txt得意先.Text, .mudtKMF(0).mintKYAKUKUBN)
            .mudtKMF(0).mintUDATE = 0
            ' This final assignment sets the stored last-purchase date by removing slashes from
            ' the trimmed text; "0000/00/00" parses to 0.
            Integer.TryParse(Replace(txt最終買上日.Text.Trim, "/", ""), .mudtKMF(0).mintUDATE)
            .mudtKMF(0).mintPDATE = 0
            Integer.TryParse(Replace(txt最終ﾎﾟｲﾝﾄ更新日.Text, "/", ""), .mudtKMF(0).mintPDATE)
            ' 2010/10/01 ポイントが変更前と同じ場合はポイントを更新しない
            bln有効 = gobjKmf.mbln有効(50)
            ' The current state of flag 50 is saved before this block so it can be restored after
            ' the update. The point is only considered when its box is enabled. When the entered
            ' value, with commas removed, equals gintPoint_Bfr, flag 50 is cleared and mintPOINT
            ' is left untouched. For example, "1,200" against a stored 1200 clears the flag, while
            ' "1,300" stores 1300.
            If txt最終ﾎﾟｲﾝﾄ.Enabled = True Then
                lngPOINT = 0
                Integer.TryParse(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", ""), lngPOINT)
                If lngPOINT = gintPoint_Bfr Then
                    gobjKmf.mbln有効(50) = False
                Else
                    .mudtKMF(0).mintPOINT = 0
                    Integer.TryParse(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", ""), .mudtKMF(0).mintPOINT)
                End If
            End If
            ' 2010/10/01
            .mudtKMF(0).mstrMEMO = txt備考.Text.Trim
            .mudtKMF(0).mintPTIME = 0
            ' Colons are removed, so a time of "12:34:56" is stored as 123456.
            Integer.TryParse(Replace(txt最終ポイント時間.Text.Trim, ":", ""), .mudtKMF(0).mintPTIME)
            .mudtKMF(0).mintDELDATE = 0
            ' Removing the slashes from a blank delete date gives an empty string, so the stored
            ' value stays 0.
            Integer.TryParse(Replace(txt削除日.Text.Trim, "/", ""), .mudtKMF(0).mintDELDATE)
            .mudtKMF(0).mintPRANK = 0
            Integer.TryParse(txtポイントランク.Text.Trim, .mudtKMF(0).mintPRANK)
            .mudtKMF(0).mintYukoDate = 0
            Integer.TryParse(Replace(txt有効日.Text.Trim, "/", ""), .mudtKMF(0).mintYukoDate)

            ' The fields below are written only when their mbln有効 flag is set; otherwise
            ' mudtKMF(0) keeps whatever it already held.
            If .mbln有効(56) = True Then
                .mudtKMF(0).mintMyCard = 0
                Integer.TryParse(Replace(txt預りポイント.Text.Trim, ",", ""), .mudtKMF(0).mintPointNoR)
            End If
            If .mbln有効(57) = True Then
                .mudtKMF(0).mintMyCard = 0
                Integer.TryParse(txtご利用カード.Text.Trim, .mudtKMF(0).mintMyCard)
            End If
            ' Text fields are trimmed. Numeric ones use Val then CInt, so "12abc" becomes 12, and
            ' empty or non-numeric text becomes 0.
            If .mbln有効(58) = True Then .mudtKMF(0).mstrRTEL = Trim(txtRTEL.Text)
            If .mbln有効(59) = True Then .mudtKMF(0).mstrRKANA = Trim(txtRKANA.Text)
            If .mbln有効(60) = True Then .mudtKMF(0).mstrRNAME = Trim(txtRNAME.Text)
            If .mbln有効(61) = True Then .mudtKMF(0).mstrRZIPCD = Trim(txtRZIP.Text)
            If .mbln有効(62) = True Then .mudtKMF(0).mstrRADDR1 = Trim(txtRADDR1.Text)
            If .mbln有効(63) = True Then .mudtKMF(0).mstrRADDR2 = Trim(txtRADDR2.Text)
            If .mbln有効(64) = True Then .mudtKMF(0).mintDMSW = CInt(Val(txtDMSW.Text))
            If .mbln有効(72) = True Then .mudtKMF(0).mstrMEMO2 = Trim(txtMEMO2.Text)
            If .mbln有効(65) = True Then .mudtKMF(0).mstrSIZE1 = Trim(txtSIZE1.Text)
            If .mbln有効(66) = True Then .mudtKMF(0).mstrSIZE2 = Trim(txtSIZE2.Text)
            If .mbln有効(67) = True Then .mudtKMF(0).mstrSIZE3 = Trim(txtSIZE3.Text)
            If .mbln有効(68) = True Then .mudtKMF(0).mstrSIZE4 = Trim(txtSIZE4.Text)
            If .mbln有効(69) = True Then .mudtKMF(0).mstrSIZE5 = Trim(txtSIZE5.Text)
            If .mbln有効(70) = True Then .mudtKMF(0).mintPARKING = CInt(Val(txtPARKING.Text))
            If .mbln有効(71) = True Then .mudtKMF(0).mintRYOSYU = CInt(Val(txtRYOSYU.Text))
            If .mbln有効(73) = True Then .mudtKMF(0).mintUTANTO = CInt(Val(txtUTANTO.Text))

            ' These header values on gobjKmf travel with the record into the change and send
            ' routines, and mlngCCd is kept equal to the record's customer code.
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID
            '会社コード使用
            .mintKaisya = gintIni会社
            .mlngCCd = .mudtKMF(0).mlngCCD

            With gobjKmf
                ' History is written only after a successful change, using gintPoint_Old and the
                ' point now in the record, and the send result becomes the return value.
                If gobjKmf.Fnc顧客_変更() = True Then
                    '顧客ポイント履歴更新
                    Call sub顧客ポイント履歴(gintPoint_Old, .mudtKMF(0).mintPOINT)
                    Ret = .Fnc送信顧客ファイル処理_CCD(Enm送信データKind.通信_更新)
                Else
                    Ret = False
                End If
            End With
            ' Flag 50 is restored whether the update succeeded or not, so the point suppression
            ' affects only this one save.
            gobjKmf.mbln有効(50) = bln有効  ' 2010/10/01
        End With

        fnc変更処理 = Ret
    End Function

    '-------------------------------------------------------------------------------
    '   SUBROUTINE NAME : 削除処理
    '-------------------------------------------------------------------------------
    Private Function fnc削除処理() As Boolean
        Dim Ret As Boolean = True
        With gobjKmf
            ' Only the keys and the delete and timestamp fields are set here. The rest of
            ' mudtKMF(0) is passed to Fnc顧客_変更 as it stands, so deletion goes through the same
            ' change routine with the system date as the delete date.
            .mudtKMF(0).mintKAISYA = gintIni会社
            .mudtKMF(0).mlngCCD = 0
            Long.TryParse(txt顧客コード.Text, .mudtKMF(0).mlngCCD)
            .mudtKMF(0).mlngCD = 0
            Long.TryParse(txt履歴コード.Text, .mudtKMF(0).mlngCD)
            ' The delete date and update date both come from gobjCommDB.mintSYSDATE, and the
            ' update time from its time counterpart.
            .mudtKMF(0).mintDELDATE = gobjCommDB.mintSYSDATE
            .mudtKMF(0).mintKOSDATE = gobjCommDB.mintSYSDATE
            .mudtKMF(0).mintKOSTIME = gobjCommDB.mintSYSDATE_Time
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID
            '会社コード使用
            .mintKaisya = gintIni会社
            .mlngCCd = .mudtKMF(0).mlngCCD

            With gobjKmf
                ' A failed change returns False without writing point history or sending. On
                ' success, the send uses the delete kind instead of the update kind.
                If gobjKmf.Fnc顧客_変更() = True Then
                    '顧客ポイント履歴更新
                    Call sub顧客ポイント履歴(gintPoint_Old, .mudtKMF(0).mintPOINT)
                    Ret = .Fnc送信顧客ファイル処理_CCD(Enm送信データKind.通信_削除)
                Else
                    Ret = False
                End If
            End With

        End With

        fnc削除処理 = Ret

    End Function
    '-------------------------------------------------------------------------------
    '   SUBROUTINE NAME : 移行削除処理
    '-------------------------------------------------------------------------------
    Private Function fnc移行削除処理() As Boolean
        Dim Ret As Boolean = True
        With gobjKmf
            .mudtKMF(0).mintKAISYA = gintIni会社
            '2008/02/22移行顧客修正
            .mudtKMF(0).mlngCCD = glngIkouKyaku
            .mudtKMF(0).mlngCD = 0
            Long.TryParse(txt履歴コード.Text, .mudtKMF(0).mlngCD)
            ' The point is zeroed before the change, so the history call receives gintPoint_Old
            ' and 0.
            .mudtKMF(0).mintPOINT = 0
            .mudtKMF(0).mintDELDATE = gobjCommDB.mintSYSDATE
            .mudtKMF(0).mintKOSDATE = gobjCommDB.mintSYSDATE
            .mudtKMF(0).mintKOSTIME = gobjCommDB.mintSYSDATE_Time
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID
            '会社コード使用
            .mintKaisya = gintIni会社
            .mlngCCd = .mudtKMF(0).mlngCCD

            With gobjKmf
                If gobjKmf.Fnc顧客_変更() = True Then
                    '顧客ポイント履歴更新
                    Call sub顧客ポイント履歴(gintPoint_Old, .mudtKMF(0).mintPOINT)

                    ' As with a normal delete, the record is sent with the delete kind only after
                    ' the change succeeds.
                    Ret = .Fnc送信顧客ファイル処理_CCD(Enm送信データKind.通信_削除)
                Else
                    Ret = False
                End If
            End With

        End With

        fnc移行削除処理 = Ret

    End Function


    '-------------------------------------------------------------------------------
    '   SUBROUTINE NAME : 顧客消去処理
    '-------------------------------------------------------------------------------
    Private Function Fnc消去処理() As Boolean

        ' Erasing first runs the normal delete, so the deletion is saved and sent before the
        ' record is erased; if that fails, nothing is erased.
        If fnc削除処理() = False Then
            Return False
        End If

        With gobjKmf
            .mudtKMF(0).mintKAISYA = gintIni会社
            ' The customer code is parsed again from the screen, and mlngCCd is re-keyed to match
            ' before the erase call.
            .mudtKMF(0).mlngCCD = 0
            Long.TryParse(txt顧客コード.Text, .mudtKMF(0).mlngCCD)

            .mintKaisya = gintIni会社
            .mlngCCd = .mudtKMF(0).mlngCCD

            ' The erase result decides the return value, and True is returned only when both steps
            ' succeed.
            If gobjKmf.Fnc消去処理() = False Then Return False
        End With

        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   SUBROUTINE NAME : 画面の初期化
    '-------------------------------------------------------------------------------
    Private Sub sub画面初期化()
        '画面項目クリア処理
        txt削除日.ReadOnly = True
        ' Every input and name label is emptied, so the next record loaded starts from a blank
        ' screen; the point rank and point time get explicit zero values instead.
        txt顧客コード.Text = Nothing
        txt登録日.Text = Nothing
        txt最終買上日.Text = Nothing
        txt削除日.Text = Nothing
        txt履歴コード.Text = Nothing
        lbl履歴名前.Text = ""
        txt顧客名.Text = Nothing
        txtカナ名.Text = Nothing
        txt電話番号.Text = Nothing
        txt携帯番号.Text = Nothing
        txtFAX番号.Text = Nothing
        txtメールアドレス.Text = Nothing
        txtメールアドレス１.Text = Nothing
        txt郵便番号.Text = Nothing
        txt住所１.Text = Nothing
        txt住所２.Text = Nothing
        txt住所３.Text = Nothing
        txt親番号.Text = Nothing
        lbl親番号名.Text = Nothing
        txt加入店.Text = Nothing
        lbl加入店名.Text = Nothing
        txt担当者.Text = Nothing
        lbl担当者名.Text = Nothing
        txt入会日.Text = Nothing
        txt紹介者.Text = Nothing
        lbl紹介者名.Text = Nothing
        chk買上履歴集計.Checked = False
        txtDM.Text = Nothing
        chkメール送付.Checked = False
        txt生年月日.Text = Nothing
        txt性別.Text = Nothing
        txt結婚.Text = Nothing
        txt職業.Text = Nothing
        lbl職業名.Text = Nothing
        txt地区.Text = Nothing
        lbl地区名.Text = Nothing
        txtランク.Text = Nothing
        chk売掛.Checked = False
        txt売掛親コード.Text = Nothing
        txt得意先.Text = Nothing
        txt限度額.Text = Nothing
        txt締日１.Text = Nothing
        txtサイト１.Text = Nothing
        txt締日２.Text = Nothing
        txtサイト２.Text = Nothing
        txt締日３.Text = Nothing
        txtサイト３.Text = Nothing
        txt締日４.Text = Nothing
        txtサイト４.Text = Nothing
        txt売価区分.Text = Nothing
        txt最終ﾎﾟｲﾝﾄ更新日.Text = Nothing
        txt最終ﾎﾟｲﾝﾄ.Text = Nothing
        txtポイントランク.Text = "0"
        txt最終ポイント時間.Text = "00:00:00"
        txt有効日.Text = Nothing
        txt備考.Text = Nothing
        txtご利用カード.Text = Nothing
        lblカード名.Text = Nothing
        txtRTEL.Text = ""
        txtRKANA.Text = ""
        txtRNAME.Text = ""
        txtRZIP.Text = ""
        txtRADDR1.Text = ""
        txtRADDR2.Text = ""
        txtDMSW.Text = ""
        txtMEMO2.Text = ""
        txtSIZE1.Text = ""
        txtSIZE2.Text = ""
        txtSIZE3.Text = ""
        txtSIZE4.Text = ""
        txtSIZE5.Text = ""
        txtPARKING.Text = ""
        txtRYOSYU.Text = ""
        txtUTANTO.Text = ""

        'ファンクションキー初期表示
        Fkey(Keys.F02) = True
        Fkey(Keys.F04) = True
        Fkey(Keys.F06) = True
        Fkey(Keys.F07) = True
        Fkey(Keys.F08) = True
        Fkey(Keys.F09) = True
        Fkey(Keys.F10) = True
        Fkey(Keys.F12) = False
        '2008/02/22移行顧客修正
        glngIkouKyaku = 0
        gblnIkouKyaku = False
        Fkey(Keys.F13) = False
        Fkey(Keys.F14) = True
        Fkey(Keys.F18) = True

        ' F03 is enabled only when gintNewKokyakuCD is 1 and the current mode is add. The mode is
        ' tested before any change made by the maintenance-mode setting below.
        If gintNewKokyakuCD = 1 And mint処理区分 = Enm処理区分.追加処理 Then
            Fkey(Keys.F03) = True
        Else
            Fkey(Keys.F03) = False
        End If
        Fkey(Keys.F16) = False
        Fkey(Keys.F24) = False
        Fkey(Keys.F11) = False

        ' 2010/10/01
        gintPoint_Bfr = 0
        ' 2010/10/01

        'ファンクションキーの表示
        Call subFkey_Function()

        'チェック中止
        mblnChk_Cancel = True

        'メンテModeがない場合更新モード
        If gintIniメンテMode < 3 Then
            mint処理区分 = gintIniメンテMode
            Call sub処理区分画面設定()
        End If

        '基本タブの選択
        Tab顧客.Enabled = False
        Tab顧客.SelectedIndex = C_メインTab

        'チェック開始
        mblnChk_Cancel = False
        '再登録の場合は、更新にする
        If mint処理区分 = Enm処理区分.再登録処理 Then
            mint処理区分 = Enm処理区分.更新処理
        End If

        ' This call applies the layout for whatever mode remains after the adjustments above.
        Call sub処理区分画面設定()

    End Sub

    '-------------------------------------------------------------------------------
    '   SUB NAME : 郵便番号新規処理
    '-------------------------------------------------------------------------------
    Private Sub Sub郵便番号新規()
        With gobjFrm郵便
            ' Mode 1 and the current postal code and first two address lines are handed to the
            ' dialog. The postal code is expected to be digits with an optional hyphen, so
            ' "123-4567" is passed as 1234567.
            .intMODE = 1
            .intZip_CD = CInt(Replace(txt郵便番号.Text, "-", ""))
            .strZip_Name_1 = txt住所１.Text
            .strZip_Name_2 = txt住所２.Text
            ' ShowDialog blocks until the dialog closes, and its address names are then copied
            ' back into the first two address boxes.
            .ShowDialog()
            txt住所１.Text = .strZip_Name_1
            txt住所２.Text = .strZip_Name_2
        End With
    End Sub

End Class
