' Builds a new customer record from the form's input controls and submits it through the shared
' gobjKmf object. The one method clears gobjKmf's customer buffer, then copies each text box or
' check box into element 0 of mudtKMF, and most fields are copied only when their matching mbln有効
' index is True. It then stamps terminal, program and company values and calls Fnc顧客_新規. Only when
' that returns True does it record a point history entry and send the record with
' Fnc送信顧客ファイル処理_CCD, whose result becomes the return value. Flag 50 may be changed during the call
' and is put back at the end.
Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

#Region " 処理 "


    ''' <summary>
    ''' 顧客データの新規登録処理
    ''' </summary>
    ''' <returns>True=成功; False=失敗</returns>
    Private Function fnc新規登録処理() As Boolean

        ' This default never survives, because both branches after Fnc顧客_新規 assign the return
        ' value again.
        fnc新規登録処理 = True

        '------------------------------
        '追加時は初期化
        '------------------------------
        gobjKmf.sub顧客_Clear_All()

        '担当者コード入力が無効の時に、担当者コード初期値を入れる。
        gobjKmf.mlngTANTO = glngIni担当者

        With gobjKmf
            .mudtKMF(0).mintKAISYA = gintIni会社
            If .mbln有効(2) = True Then
                ' Val reads only the leading number and ignores the rest, so "123abc" gives 123
                ' and an empty box gives 0.
                .mudtKMF(0).mlngCD = Val(txt履歴コード.Text)
            End If
            .mudtKMF(0).mlngCCD = txt顧客コード.Text
            If .mbln有効(4) = True Then
                .mudtKMF(0).mstrNM = txt顧客名.Text.Trim
            End If
            If .mbln有効(5) = True Then
                ' Kana is the one text field passed through Fncバイトカット, with the limit 20, before
                ' it is stored.
                .mudtKMF(0).mstrKANA = Fncバイトカット(txtカナ名.Text.Trim, 20)
            End If
            If .mbln有効(6) = True Then
                .mudtKMF(0).mstrTEL = txt電話番号.Text.Trim
            End If
            If .mbln有効(7) = True Then
                .mudtKMF(0).mstrKEITAI = txt携帯番号.Text.Trim
            End If
            If .mbln有効(8) = True Then
                .mudtKMF(0).mstrFAX = txtFAX番号.Text.Trim
            End If
            If .mbln有効(9) = True Then
                .mudtKMF(0).mstrMAIL = txtメールアドレス.Text.Trim
            End If
            If .mbln有効(10) = True Then
                .mudtKMF(0).mstrMAIL1 = txtメールアドレス１.Text.Trim
            End If
            If .mbln有効(11) = True Then
                .mudtKMF(0).mstrZIPCD = txt郵便番号.Text.Trim
            End If
            If .mbln有効(12) = True Then
                .mudtKMF(0).mstrADDR1 = txt住所１.Text.Trim
            End If
            If .mbln有効(13) = True Then
                .mudtKMF(0).mstrADDR2 = txt住所２.Text.Trim
            End If
            If .mbln有効(14) = True Then
                .mudtKMF(0).mstrADDR3 = txt住所３.Text.Trim
            End If
            If .mbln有効(15) = True Then
                .mudtKMF(0).mlngOYACD = Val(txt親番号.Text)
            End If
            If .mbln有効(16) = True Then
                .mudtKMF(0).mintTENPO = Val(txt加入店.Text)
            End If
            If .mbln有効(17) = True Then
                .mudtKMF(0).mintTANTO = Val(txt担当者.Text)
            End If
            If .mbln有効(18) = True Then
                .mudtKMF(0).mlngSYOKAISYA = Val(txt紹介者.Text)
            End If
            If .mbln有効(19) = True Then
                ' Slashes are removed and the remaining digits are assigned through implicit
                ' conversion, so "1/2/3" is stored from "123".
                .mudtKMF(0).mintNYUKAI = Replace(txt入会日.Text.Trim, "/", "")
            End If
            If .mbln有効(20) = True Then
                .mudtKMF(0).mintSEX = Val(txt性別.Text)
            End If
            If .mbln有効(21) = True Then
                .mudtKMF(0).mintMARR = Val(txt結婚.Text)
            End If
            If .mbln有効(22) = True Then
                .mudtKMF(0).mintTYMD = Replace(txt生年月日.Text.Trim, "/", "")
            End If
            If .mbln有効(23) = True Then
                .mudtKMF(0).mintSYKGYO = Val(txt職業.Text)
            End If
            If .mbln有効(24) = True Then
                ' These fields take the trimmed text directly, with no Val, so they rely on
                ' implicit conversion to the field type.
                .mudtKMF(0).mintCHIKU = txt地区.Text.Trim
            End If
            If .mbln有効(25) = True Then
                .mudtKMF(0).mintRANK = txtランク.Text.Trim
            End If
            If .mbln有効(26) = True Then
                .mudtKMF(0).mintSKUBN1 = Val(txt自由１.Text)
            End If
            If .mbln有効(27) = True Then
                .mudtKMF(0).mintSKUBN2 = Val(txt自由２.Text)
            End If
            If .mbln有効(28) = True Then
                .mudtKMF(0).mintSKUBN3 = Val(txt自由３.Text)
            End If
            If .mbln有効(29) = True Then
                .mudtKMF(0).mintSKUBN4 = Val(txt自由４.Text)
            End If
            If .mbln有効(30) = True Then
                .mudtKMF(0).mintSKUBN5 = Val(txt自由５.Text)
            End If
            If .mbln有効(31) = True Then
                .mudtKMF(0).mintSKUBN6 = Val(txt自由６.Text)
            End If
            If .mbln有効(32) = True Then
                If chk買上履歴集計.Checked = True Then
                    .mudtKMF(0).mintMEIFLG = 1
                Else
                    .mudtKMF(0).mintMEIFLG = 0
                End If
            End If
            If .mbln有効(33) = True Then
                .mudtKMF(0).mintDMFLG = Val(txtDM.Text)
            End If
            If .mbln有効(34) = True Then
                If chkメール送付.Checked = True Then
                    .mudtKMF(0).mintMAILFLG = 1
                Else
                    .mudtKMF(0).mintMAILFLG = 0
                End If
            End If
            If .mbln有効(35) = True Then
                .mudtKMF(0).mintBKKUBN = txt売価区分.Text.Trim
            End If
            If .mbln有効(36) = True Then
                ' The mapping is inverted here: a checked box stores 0 and an unchecked box stores
                ' 1, unlike the two check boxes above.
                If chk売掛.Checked = True Then
                    .mudtKMF(0).mintKAKFLG = 0
                Else
                    .mudtKMF(0).mintKAKFLG = 1
                End If
            End If
            If .mbln有効(37) = True Then
                .mudtKMF(0).mlngUOYACD = txt売掛親コード.Text.Trim
            End If
            If .mbln有効(38) = True Then
                .mudtKMF(0).mdecGENDO = txt限度額.Text.Trim
            End If
            If .mbln有効(39) = True Then
                .mudtKMF(0).mintSIME1 = txt締日１.Text.Trim
            End If
            If .mbln有効(40) = True Then
                .mudtKMF(0).mintSITE1 = txtサイト１.Text.Trim
            End If
            If .mbln有効(41) = True Then
                .mudtKMF(0).mintSIME2 = txt締日２.Text.Trim
            End If
            If .mbln有効(42) = True Then
                .mudtKMF(0).mintSITE2 = txtサイト２.Text.Trim
            End If
            If .mbln有効(43) = True Then
                .mudtKMF(0).mintSIME3 = txt締日３.Text.Trim
            End If
            If .mbln有効(44) = True Then
                .mudtKMF(0).mintSITE3 = txtサイト３.Text.Trim
            End If
            If .mbln有効(45) = True Then
                .mudtKMF(0).mintSIME4 = txt締日４.Text.Trim
            End If
            If .mbln有効(46) = True Then
                .mudtKMF(0).mintSITE4 = txtサイト４.Text.Trim
            End If
            If .mbln有効(47) = True Then
                .mudtKMF(0).mintKYAKUKUBN = txt得意先.Text.Trim
            End If
            If .mbln有効(48) = True Then
                .mudtKMF(0).mintUDATE = Replace(txt最終買上日.Text.Trim, "/", "")
            End If
            If .mbln有効(49) = True Then
                .mudtKMF(0).mintPDATE = Replace(txt最終ﾎﾟｲﾝﾄ更新日.Text.Trim, "/", "")
            End If
            '最終ポイントが前回のﾎﾟｲﾝﾄと同じならば有効にしない。
            Dim blnTemp As Boolean = .mbln有効(50)
            Dim intTemp As Integer = 0
            ' Commas are stripped before parsing, so "1,200" gives 1200, and TryParse leaves 0
            ' when the text is not a whole number.
            Integer.TryParse(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", ""), intTemp)
            ' If the entered point equals gintPoint_Bfr, for example 1200 and 1200, flag 50 is set
            ' False for the save. Otherwise mintPOINT is set but flag 50 keeps its saved value.
            If intTemp = gintPoint_Bfr Then
                .mbln有効(50) = False
            Else
                ' The field is reset before parsing, so text that fails to parse stores 0 and not
                ' an old value.
                .mudtKMF(0).mintPOINT = 0
                Integer.TryParse(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", ""), .mudtKMF(0).mintPOINT)
            End If
            If .mbln有効(51) = True Then
                .mudtKMF(0).mstrMEMO = txt備考.Text.Trim
            End If
            If .mbln有効(52) = True Then
                ' Only colons are removed from the time text before assignment, so "12:30" becomes
                ' "1230".
                .mudtKMF(0).mintPTIME = Replace(txt最終ポイント時間.Text.Trim, ":", "")
            End If
            If .mbln有効(53) = True Then
                .mudtKMF(0).mintDELDATE = Replace(txt削除日.Text.Trim, "/", "")
            End If
            If .mbln有効(54) = True Then
                .mudtKMF(0).mintPRANK = Val(txtポイントランク.Text.Trim)
            End If
            If .mbln有効(55) = True Then
                .mudtKMF(0).mintYukoDate = Replace(txt有効日.Text.Trim, "/", "")
            End If
            If .mbln有効(56) = True Then
                .mudtKMF(0).mintPointNoR = 0
                ' The same comma stripping is used as for the point above, and the value stays 0
                ' when parsing fails.
                Integer.TryParse(Replace(txt預りポイント.Text.Trim, ",", ""), .mudtKMF(0).mintPointNoR)
            End If
            If .mbln有効(57) = True Then
                .mudtKMF(0).mintMyCard = 0
                Integer.TryParse(txtご利用カード.Text.Trim, .mudtKMF(0).mintMyCard)
            End If
            If .mbln有効(58) = True Then
                .mudtKMF(0).mstrRTEL = Trim(txtRTEL.Text)
            End If
            If .mbln有効(59) = True Then
                .mudtKMF(0).mstrRKANA = Trim(txtRKANA.Text)
            End If
            If .mbln有効(60) = True Then
                .mudtKMF(0).mstrRNAME = Trim(txtRNAME.Text)
            End If
            If .mbln有効(61) = True Then
                .mudtKMF(0).mstrRZIPCD = Trim(txtRZIP.Text)
            End If
            If .mbln有効(62) = True Then
                .mudtKMF(0).mstrRADDR1 = Trim(txtRADDR1.Text)
            End If
            If .mbln有効(63) = True Then
                .mudtKMF(0).mstrRADDR2 = Trim(txtRADDR2.Text)
            End If

            If .mbln有効(64) = True Then
                .mudtKMF(0).mintDMSW = Val(txtDMSW.Text)
            End If

            ' Flag 72 is tested before flags 65 to 69. Each block writes its own field, so the
            ' order does not change the result.
            If .mbln有効(72) = True Then
                .mudtKMF(0).mstrMEMO2 = Trim(txtMEMO2.Text)
            End If
            If .mbln有効(65) = True Then
                .mudtKMF(0).mstrSIZE1 = Trim(txtSIZE1.Text)
            End If
            If .mbln有効(66) = True Then
                .mudtKMF(0).mstrSIZE2 = Trim(txtSIZE2.Text)
            End If
            If .mbln有効(67) = True Then
                .mudtKMF(0).mstrSIZE3 = Trim(txtSIZE3.Text)
            End If
            If .mbln有効(68) = True Then
                .mudtKMF(0).mstrSIZE4 = Trim(txtSIZE4.Text)
            End If
            If .mbln有効(69) = True Then
                .mudtKMF(0).mstrSIZE5 = Trim(txtSIZE5.Text)
            End If

            If .mbln有効(70) = True Then
                .mudtKMF(0).mintPARKING = Val(txtPARKING.Text)
            End If

            If .mbln有効(71) = True Then
                .mudtKMF(0).mintRYOSYU = Val(txtRYOSYU.Text)
            End If

            If .mbln有効(73) = True Then
                .mudtKMF(0).mintUTANTO = Val(txtUTANTO.Text)
            End If

            ' The terminal and program identifiers are set on gobjKmf itself, not on the record,
            ' for use by the save call.
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID

            ' The deletion date is forced to 0 for every new record. This overrides any value
            ' copied under flag 53.
            .mudtKMF(0).mintDELDATE = 0
            .mintKaisya = gintIni会社
            ' The record's customer code is copied into gobjKmf's own key field, next to the
            ' company set on the line above.
            .mlngCCd = .mudtKMF(0).mlngCCD
            '新規処理
            If .Fnc顧客_新規 = True Then
                ' A history entry is written with 0 and the point just stored, and only after
                ' Fnc顧客_新規 has returned True.
                Call sub顧客ポイント履歴(0, .mudtKMF(0).mintPOINT)
                ' The send result, called with the 通信_追加 kind, becomes the return value, so a
                ' failed send returns False even though the save above returned True.
                fnc新規登録処理 = .Fnc送信顧客ファイル処理_CCD(Enm送信データKind.通信_追加)
            Else
                ' No history entry and no send happen when the save fails.
                fnc新規登録処理 = False
            End If
            ' Flag 50 is restored on both paths, so gobjKmf's flag array leaves this method as it
            ' was found.
            .mbln有効(50) = blnTemp
        End With
    End Function

#End Region
End Class
