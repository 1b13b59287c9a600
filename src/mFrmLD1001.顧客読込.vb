' Handles customer-code entry and field checks on the customer maintenance form. When the code box
' loses focus, the code goes through the shared customer label object, and the resulting code is
' looked up in the customer master. A found record fills the tabs; a missing one loads defaults.
' Either way the code box is then locked and the function keys are set for the current processing
' mode. The other focus-loss handlers check postal codes, the parent customer and the joining
' store, and fill name labels or address lines. All of them share mblnChk_Cancel, which suppresses
' checks while this code moves focus itself, and mblnERR_On, which records that the last check
' failed.
Imports LD1001.ModLD1001_Main

Partial Public Class mFrmLD1001
	Inherits System.Windows.Forms.Form

#Region "コントロールイベント"

	''' <summary>
	''' Looks up a staff name through the shared staff object: company and code must be set before
	''' fncTANTO_Check runs, and the name is read from the object after that call.
	''' </summary>
	Private Function fncGetTantoName(ByVal lngTanto As Long) As String
		'担当者名取得
		With gobjTanto
			.mintKAISYA = gintIni会社
			.mlngCD = lngTanto
			.fncTANTO_Check()
			Return .mstrTANTO_Name
		End With
	End Function

	''' <summary>
	''' 顧客コード_KeyDown
	''' </summary>
	''' <param name="sender">顧客コード</param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub txt顧客コード_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt顧客コード.KeyDown
		' Moving focus to the function panel makes the code box lose focus, which starts the
		' customer lookup below.
		If e.KeyCode = Keys.Enter Then '（リターンキー押下時処理）
			CntFP.Focus()
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' 顧客コード_LostFocus
	''' </summary>
	''' <param name="sender">顧客コード</param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub txt顧客コード_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客コード.LostFocus
		Call sub顧客コード_LostFocus()
	End Sub

	''' <summary>
	''' Skipped while mblnChk_Cancel is set, so the Focus calls made by this form's own error paths
	''' do not re-run the lookup, and skipped when the input control already reports an error.
	''' </summary>
	Private Sub sub顧客コード_LostFocus()

		Dim strメッセージ As String = ""
		Dim lngC As Long
		Dim lngH As Long
		Dim objJAN As cls共通.mClsＪＡＮ管理

		mblnERR_On = False

		mconCONTROL = Me.ActiveControl

		'mblnChk_Cancel=trueでチェック処理中断
		If mblnChk_Cancel = True Then
			Exit Sub
		ElseIf txt顧客コード.NnsErrValue = True Then
			Exit Sub
		End If

		'顧客コード未入力時
		If txt顧客コード.Text = Nothing Then
			mblnChk_Cancel = True
			txt顧客コード.Focus()
			mblnERR_On = True

			Exit Sub
		End If

		lngC = 0
		lngH = 0

		' TryParse leaves the value at zero when the text does not parse, so bad input reaches the
		' label object as code 0.
		Long.TryParse(txt顧客コード.Text, lngC)
		Long.TryParse(txt履歴コード.Text, lngH)

		' LDコード読込み
		objJAN = gobj顧客JAN
		If mint処理区分 = 消去 Then
			'処理フラグ( 7：合併前顧客移行 )
			objJAN.mblnJAN_Check = False
		Else
			objJAN.mblnJAN_Check = True
		End If

		objJAN.mlngInJAN = lngC
		objJAN.mintKYAKU_Label_CD = gintKYAKU_Lable_CD

		' On success the label object returns the resolved code in mlngOutJAN, which replaces the
		' typed text and becomes the key for the master lookup; on failure mintErr_CD selects the
		' message below.
		If objJAN.Fnc顧客ラベル処理 = True Then

			'JAN表示
			txt顧客コード.Text = Format(objJAN.mlngOutJAN, "#0")
			lngC = objJAN.mlngOutJAN
			'顧客情報読込 LDコード
			With gobjKmf
				' The record array is reset to one element holding the lookup keys: company,
				' processing store, customer code and history code. Company and customer code are
				' also set on the object itself before fnc顧客_get2 runs.
				ReDim .mudtKMF(0)
				With .mudtKMF(0)
					.mintKAISYA = gintIni会社
					.mintTENPO = gintIni処理店舗
					.mlngCCD = lngC     '顧客コード
					.mlngCD = lngH
				End With
				gobjKmf.mintKaisya = gintIni会社
				gobjKmf.mlngCCd = lngC
				If .fnc顧客_get2() = True Then

					Call sub顧客読込_OK(lngC)

				Else
					Call sub顧客読込_NG(lngC)
				End If
			End With

			' strメッセージ is still empty on this path, so the panel's message line is cleared.
			CntFP.mcntFPstrMsg = strメッセージ
			Call CntFP.cntsubFP_Disp(5)

			'強制処理 2007/06/01
			mblnEnd = True
			' The found and not-found handlers leave the cancel flag set; clearing it here lets
			' later focus-loss handlers run their checks again.
			mblnChk_Cancel = False

		Else
			' An error code other than 1 to 4 leaves the message empty. The text is then selected
			' and focus returned with the cancel flag set, so the user can retype without the
			' check firing again.
			Select Case gobj顧客JAN.mintErr_CD
				Case 1
					strメッセージ = "桁数エラーです。"
				Case 2
					strメッセージ = "チェックディジットエラーです。"
				Case 3
					strメッセージ = "顧客ラベルコードではありません。"
				Case 4
					strメッセージ = "数値エラーです。"
			End Select
			CntFP.mcntFPstrMsg = strメッセージ
			Call CntFP.cntsubFP_Disp(5)
			mblnChk_Cancel = True
			txt顧客コード.SelectAll()
			txt顧客コード.Focus()
			mblnERR_On = True
		End If

		objJAN = Nothing
	End Sub

	''' <summary>
	''' Free mode switches to change mode. In new mode an existing code is rejected with a message
	''' built from the message table around the code, and the code box is cleared and refocused.
	''' Other modes continue with the loaded record.
	''' </summary>
	Private Sub sub顧客読込_OK(ByVal lngCCd As Long)
		txt顧客名.Text = gobjKmf.mudtKMF(0).mstrNM
		Call sub顧客内容表示()

		Select Case mint処理区分
			Case フリー
				mint処理区分 = 変更
			Case 新規
				'SELECT文
				gobjCommDB.FncGET_MSG(122, 85)
				mblnChk_Cancel = True
				MsgBox(gobjCommDB.mstrMsg_1 & Format(gobjKmf.mudtKMF(0).mlngCCD, " #0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "注意")

				txt顧客コード.Text = Nothing

				mblnChk_Cancel = True
				txt顧客コード.Focus()
				mblnERR_On = True

				Exit Sub
		End Select

		' The record's point balance is kept in gintPoint_Bfr before any editing.
		gintPoint_Bfr = gobjKmf.mudtKMF(0).mintPOINT

		Call sub処理区分画面設定()

		' The cancel flag is reset around each focus change and the DoEvents call, so focus-loss
		' handlers raised by these moves skip their checks. The code box and search button stay
		' disabled while this record is open.
		mblnChk_Cancel = True
		txt顧客コード.Enabled = False
		txt顧客コード.SelectionLength = 0
		cmd検索.Enabled = False
		Tab顧客.Enabled = True
		Tab顧客.SelectedIndex = C_メインTab
		Tab顧客.Focus()
		mblnChk_Cancel = True
		txt履歴コード.Enabled = True
		Call Application.DoEvents()
		mblnChk_Cancel = True


		' Focus goes to the control after the history-code box in tab order, and the screen
		' settings are applied again after that move.
		Call Me.SelectNextControl(txt履歴コード, True, True, True, True)

		Call sub処理区分画面設定()

		' For an existing record, end is off and cancel is on; change, delete, output, execute and
		' detail are enabled. The store DM key and the point conversion key depend on the settings
		' checked below.
		Fkey(F終了) = False
		Fkey(F中止) = True

		Fkey(Fフリー) = False
		Fkey(F新規) = False
		Fkey(F変更) = True
		Fkey(F削除) = True
		Fkey(F出力) = True
		Fkey(F検索) = False
		Fkey(F実行) = True
		Fkey(F担当) = False
		Fkey(F設定) = False
		Fkey(F採番) = False


		If gint顧客店舗DM = 1 Then
			'自店舗DMのみ
			Fkey(F店舗ＤＭ) = True
		End If

		' Point conversion is offered only for change types 1 and 2.
		If gintPoint_ChgType = 1 Or gintPoint_ChgType = 2 Then
			Fkey(Fﾎﾟｲﾝﾄ換算) = True
		End If

		Fkey(F詳細) = True

		Call subFkey_Function()

		CntFP.mcntFPstrMsg = ""
		Call CntFP.cntsubFP_Disp(5)
	End Sub

	''' <summary>
	''' Free mode switches to new mode and new mode continues. Any other mode rejects the code with
	''' a message around it and returns focus to the emptied code box.
	''' </summary>
	Private Sub sub顧客読込_NG(ByVal intCCd As Long)

		Select Case mint処理区分
			Case フリー
				mint処理区分 = 新規
			Case 新規
			Case Else
				'SELECT文
				gobjCommDB.FncGET_MSG(122, 86)
				mblnChk_Cancel = True
				MsgBox(gobjCommDB.mstrMsg_1 & Format(intCCd, " #0 ") & gobjCommDB.mstrMsg_2, MsgBoxStyle.OkOnly, "注意")

				txt顧客コード.Text = Nothing
				mblnChk_Cancel = True
				txt顧客コード.Focus()
				mblnERR_On = True

				Exit Sub
		End Select

		'未登録顧客時初期値設定
		subSetDefault()

		' Same locking sequence as the found path, but focus goes straight to the history-code box
		' rather than to the next control.
		mblnChk_Cancel = True
		txt顧客コード.Enabled = False
		txt顧客コード.SelectionLength = 0
		cmd検索.Enabled = False
		Tab顧客.Enabled = True
		Tab顧客.SelectedIndex = C_メインTab
		mblnChk_Cancel = True
		txt履歴コード.Enabled = True
		Call Tab顧客.Focus()
		Call txt履歴コード.Focus()

		Call sub処理区分画面設定()

		Fkey(F終了) = False
		Fkey(F中止) = True

		Fkey(Fフリー) = False
		Fkey(F新規) = False
		' Change, delete and output stay disabled for a customer that is not yet in the master.
		Fkey(F変更) = False
		Fkey(F削除) = False
		Fkey(F出力) = False

		' Fkey(F検索) is enabled only when gintIkouSyori is nonzero, and its label is set before it
		' is enabled.
		If gintIkouSyori <> 0 Then
			CntFP.mcntFPstrB_NAME(F検索) = "移行顧客"
			Fkey(F検索) = True
			Call subFkey_Function()
		End If

		Fkey(F実行) = True
		Fkey(F担当) = False
		Fkey(F設定) = False
		Fkey(F採番) = False


		If gint顧客店舗DM = 1 Then
			'自店舗DMのみ
			Fkey(F店舗ＤＭ) = True
		End If

		Fkey(F詳細) = True

		Call subFkey_Function()

		CntFP.mcntFPstrMsg = ""
		Call CntFP.cntsubFP_Disp(5)
	End Sub

	''' <summary>
	''' 顧客内容表示
	''' </summary>
	''' <remarks></remarks>
	Private Sub sub顧客内容表示()
		' Copies the single loaded record into the form. Dates are integers shown through a digit
		' mask, so 12345678 displays as 1234/56/78 and zero as 0000/00/00.
		With gobjKmf
			With .mudtKMF(0)
				txt登録日.Text = Format(.mintSETDATE, "0000/00/00")
				txt最終買上日.Text = Format(.mintUDATE, "0000/00/00")
				txt削除日.Text = Format(.mintDELDATE, "0000/00/00")

				'履歴コード
				txt履歴コード.Text = Format(.mlngCD, "#0")
				' History, parent, introducer and credit-parent names are all resolved through
				' fncGet顧客名.
				lbl履歴名前.Text = fncGet顧客名(.mlngCD)

				txt顧客名.Text = .mstrNM.Trim
				txtカナ名.Text = .mstrKANA.Trim

				txt電話番号.Text = .mstrTEL.Trim
				txtFAX番号.Text = .mstrFAX.Trim
				txt携帯番号.Text = .mstrKEITAI.Trim

				txtメールアドレス.Text = .mstrMAIL.Trim
				txtメールアドレス１.Text = .mstrMAIL1.Trim

				txt郵便番号.Text = .mstrZIPCD.Trim
				txt住所１.Text = .mstrADDR1.Trim


				txt住所２.Text = .mstrADDR2.Trim
				txt住所３.Text = .mstrADDR3.Trim

				txt親番号.Text = Format(.mlngOYACD, "#0")
				txt加入店.Text = Format(.mintTENPO, "#0")

				txt担当者.Text = Format(.mintTANTO, "#0")
				txt入会日.Text = Format(.mintNYUKAI, "0000/00/00")
				txt紹介者.Text = Format(.mlngSYOKAISYA, "#0")

				lbl親番号名.Text = fncGet顧客名(.mlngOYACD).Trim
				lbl担当者名.Text = fncGetTantoName(.mintTANTO).Trim
				lbl加入店名.Text = fncGetTenpoName(.mintTENPO).Trim
				lbl紹介者名.Text = fncGet顧客名(.mlngSYOKAISYA).Trim
				txt有効日.Text = Format(.mintYukoDate, "0000/00/00")

				' Any nonzero flag value checks the box.
				If .mintMEIFLG = 0 Then
					chk買上履歴集計.Checked = False
				Else
					chk買上履歴集計.Checked = True
				End If

				txtDM.Text = Format(.mintDMFLG, "0")

				If .mintMAILFLG = 0 Then
					chkメール送付.Checked = False
				Else
					chkメール送付.Checked = True
				End If

				txt顧客名属性.Text = .mstrNM.Trim
				txt生年月日.Text = Format(.mintTYMD, "0000/00/00")
				txt性別.Text = Format(.mintSEX, "0")
				txt結婚.Text = Format(.mintMARR, "0")

				txt職業.Text = Format(.mintSYKGYO, "#0")

				txt地区.Text = Format(.mintCHIKU, "#0")
				' A zero district or free-category code clears its label instead of calling
				' fncGetSName.
				If .mintCHIKU = 0 Then
					lbl地区名.Text = Nothing
				Else
					lbl地区名.Text = fncGetSName(C_Main_地区, .mintCHIKU)
				End If

				txtランク.Text = Format(.mintRANK, "#0")

				'自由１
				txt自由１.Text = Format(.mintSKUBN1, "#0")
				If .mintSKUBN1 = 0 Then
					lbl自由名１.Text = Nothing
				Else
					lbl自由名１.Text = fncGetSName(C_Main_自由1, .mintSKUBN1)
				End If

				'自由２
				txt自由２.Text = Format(.mintSKUBN2, "#0")
				If .mintSKUBN2 = 0 Then
					lbl自由名２.Text = Nothing
				Else
					lbl自由名２.Text = fncGetSName(C_Main_自由2, .mintSKUBN2)
				End If

				'自由３
				txt自由３.Text = Format(.mintSKUBN3, "#0")
				If .mintSKUBN3 = 0 Then
					lbl自由名３.Text = Nothing
				Else
					lbl自由名３.Text = fncGetSName(C_Main_自由3, .mintSKUBN3)
				End If

				'自由４
				txt自由４.Text = Format(.mintSKUBN4, "#0")
				If .mintSKUBN4 = 0 Then
					lbl自由名４.Text = Nothing
				Else
					lbl自由名４.Text = fncGetSName(C_Main_自由4, .mintSKUBN4)
				End If


				'自由５
				txt自由５.Text = Format(.mintSKUBN5, "#0")
				If .mintSKUBN5 = 0 Then
					lbl自由名５.Text = Nothing
				Else
					lbl自由名５.Text = fncGetSName(C_Main_自由5, .mintSKUBN5)
				End If

				'自由６
				txt自由６.Text = Format(.mintSKUBN6, "#0")
				If .mintSKUBN6 = 0 Then
					lbl自由名６.Text = Nothing
				Else
					lbl自由名６.Text = fncGetSName(C_Main_自由6, .mintSKUBN6)
				End If

				txt顧客名売掛.Text = .mstrNM.Trim

				' This flag is inverted: zero checks the box and any other value clears it.
				If .mintKAKFLG = 0 Then
					chk売掛.Checked = True
				Else
					chk売掛.Checked = False
				End If


				txt売掛親コード.Text = Format(.mlngUOYACD, "#0")
				lbl売掛親名.Text = fncGet顧客名(.mlngUOYACD).Trim

				txt得意先.Text = Format(.mintKYAKUKUBN, "#0")

				' The credit limit is shown with grouping, so 1234567 displays as 1,234,567.
				txt限度額.Text = Format(.mdecGENDO, "##,###,##0")

				txt締日１.Text = Format(.mintSIME1, "#0")
				txtサイト１.Text = Format(.mintSITE1, "#0")

				txt締日２.Text = Format(.mintSIME2, "#0")
				txtサイト２.Text = Format(.mintSITE2, "#0")

				txt締日３.Text = Format(.mintSIME3, "#0")
				txtサイト３.Text = Format(.mintSITE3, "#0")

				txt締日４.Text = Format(.mintSIME4, "#0")
				txtサイト４.Text = Format(.mintSITE4, "#0")

				txt顧客名その他.Text = .mstrNM.Trim

				txt売価区分.Text = Format(.mintBKKUBN, "0")

				txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(.mintPDATE, "0000/00/00")
				txt最終ﾎﾟｲﾝﾄ.Text = Format(.mintPOINT, "###,##0")

				txt備考.Text = .mstrMEMO.Trim

				' The time is an integer shown through a mask, so 93015 displays as 09:30:15.
				txt最終ポイント時間.Text = Format(.mintPTIME, "00:00:00")
				txtポイントランク.Text = Format(.mintPRANK, "0")

				gintPoint_Old = .mintPOINT


				' These fields are filled only when the object's mbln有効 entry at that index is
				' set; otherwise the boxes keep their earlier text.
				If gobjKmf.mbln有効(56) Then
					txt預りポイント.Text = Format(.mintPointNoR, "###,##0")
				End If


				If gobjKmf.mbln有効(57) Then
					txtご利用カード.Text = Format(.mintMyCard, "##0")
					lblカード名.Text = fncGetSName(C_Main_カード, .mintMyCard)
				End If

				txtRTEL.Text = Trim(.mstrRTEL)
				txtRKANA.Text = Trim(.mstrRKANA)
				txtRNAME.Text = Trim(.mstrRNAME)
				txtRZIP.Text = Trim(.mstrRZIPCD)
				txtRADDR1.Text = Trim(.mstrRADDR1)
				txtRADDR2.Text = Trim(.mstrRADDR2)


				txtDMSW.Text = Format(.mintDMSW, "0")
				txtMEMO2.Text = Trim(.mstrMEMO2)
				txtSIZE1.Text = Trim(.mstrSIZE1)
				txtSIZE2.Text = Trim(.mstrSIZE2)
				txtSIZE3.Text = Trim(.mstrSIZE3)
				txtSIZE4.Text = Trim(.mstrSIZE4)
				txtSIZE5.Text = Trim(.mstrSIZE5)
				txtPARKING.Text = Format(.mintPARKING, "0")
				txtRYOSYU.Text = Format(.mintRYOSYU, "0")
				txtUTANTO.Text = Format(.mintUTANTO, "0")

			End With
		End With


	End Sub

	''' <summary>
	''' 顧客名_LostFocus
	''' </summary>
	''' <param name="sender">顧客名</param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub txt顧客名_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客名.LostFocus
		' Keeps the name copies on the attribute, credit and other tabs in step with the main name
		' box.
		txt顧客名属性.Text = txt顧客名.Text
		txt顧客名売掛.Text = txt顧客名.Text
		txt顧客名その他.Text = txt顧客名.Text

	End Sub

	''' <summary>
	''' 郵便番号_LostFocus
	''' </summary>
	''' <param name="sender">郵便番号</param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub txt郵便番号_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt郵便番号.LostFocus
		' Hyphens are stripped, and a value under 10000 after parsing is rejected, including text
		' that does not parse. For example, 123-4567 becomes 1234567 and is shown again as
		' 123-4567, while 0123456 parses to 123456, passes, and shows as 012-3456.
		Dim lngZIPMF As Integer
		Dim strZIPMF As String
		Dim strBuff As String

		mblnERR_On = False

		If mblnChk_Cancel = False And txt郵便番号.NnsErrValue = False Then

			strZIPMF = txt郵便番号.Text
			strZIPMF = Replace(strZIPMF, "-", "")
			' An empty box returns here, before the end of the handler, so mblnEnd and
			' mblnChk_Cancel keep their earlier values.
			If strZIPMF = "" Then
				Exit Sub
			End If
			lngZIPMF = 0
			Call Integer.TryParse(strZIPMF, lngZIPMF)

			If lngZIPMF < 10000 Then
				strBuff = "郵便番号は５桁以上です。"
				MsgBox(strBuff, MsgBoxStyle.OkOnly, "注意")
				txt郵便番号.Text = ""

				Call txt郵便番号.Focus()
				Call txt郵便番号.SelectAll()

			Else
				'表示設定
				txt郵便番号.Text = Format(lngZIPMF, "000-0000")

				' The key goes into a one-element array on the shared postal object. Found address
				' parts fill only address lines that are blank, so typed addresses are kept. A
				' miss enables the postal search key.
				With gobjZipmf
					ReDim .mudtZIPMF(0)
					.mudtZIPMF(0).mintCD = lngZIPMF

					If gobjZipmf.fnc郵便番号_get = True Then
						'住所自動表示(住所１、２が空白であれば)
						If txt住所１.Text.Trim = Nothing Then
							txt住所１.Text = .mudtZIPMF(0).mstrNM1.Trim
						End If
						If txt住所２.Text.Trim = Nothing Then
							txt住所２.Text = .mudtZIPMF(0).mstrNM2.Trim
						End If
					Else
						strBuff = "郵便番号は未登録です。"
						MsgBox(strBuff, MsgBoxStyle.OkOnly, "エラー")

						Fkey(F郵便) = True
						Call subFkey_Function()

					End If
				End With
			End If
		End If


		'強制処理 2007/06/01
		mblnEnd = True
		mblnChk_Cancel = False


	End Sub


	''' <summary>
	''' Same postal handling as above, applied to the R-prefixed postal code and address boxes.
	''' </summary>
	Private Sub txtRZIP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRZIP.LostFocus
		Dim lngZIPMF As Integer
		Dim strZIPMF As String
		Dim strBuff As String

		mblnERR_On = False

		If mblnChk_Cancel = False And txtRZIP.NnsErrValue = False Then

			strZIPMF = txtRZIP.Text
			strZIPMF = Replace(strZIPMF, "-", "")
			If strZIPMF = "" Then
				Exit Sub
			End If
			lngZIPMF = 0
			Call Integer.TryParse(strZIPMF, lngZIPMF)

			If lngZIPMF < 10000 Then
				strBuff = "rzipは５桁以上です。"
				MsgBox(strBuff, MsgBoxStyle.OkOnly, "注意")
				txtRZIP.Text = ""

				Call txtRZIP.Focus()
				Call txtRZIP.SelectAll()

			Else
				'表示設定

				txtRZIP.Text = Format(lngZIPMF, "000-0000")


				With gobjZipmf
					ReDim .mudtZIPMF(0)
					.mudtZIPMF(0).mintCD = lngZIPMF

					If gobjZipmf.fnc郵便番号_get = True Then
						'住所自動表示(住所１、２が空白であれば)
						If txtRADDR1.Text.Trim = Nothing Then
							txtRADDR1.Text = .mudtZIPMF(0).mstrNM1.Trim
						End If
						If txtRADDR2.Text.Trim = Nothing Then
							txtRADDR2.Text = .mudtZIPMF(0).mstrNM2.Trim
						End If
					Else
						strBuff = "rzipは未登録です。"
						MsgBox(strBuff, MsgBoxStyle.OkOnly, "エラー")

						Fkey(F郵便) = True
						Call subFkey_Function()

					End If
				End With
			End If
		End If


		'強制処理 2007/06/01
		mblnEnd = True
		mblnChk_Cancel = False


	End Sub

	''' <summary>
	''' 親番号_LostFocus
	''' </summary>
	''' <param name="sender">親番号</param>
	''' <param name="e"></param>
	''' <remarks>強制処理[追加]</remarks>
	Private Sub txt親番号_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt親番号.LostFocus

		' Because the flag is cleared on entry, the check below depends only on the box's own
		' error state.
		mblnChk_Cancel = False

		Dim lngOYACD As Long
		Dim strOYANM As String

		mblnERR_On = False
		If mblnChk_Cancel = False And txt親番号.NnsErrValue = False Then

			'FC用に0でもはじくようにする⇒禁止コードも0で自身のため
			lngOYACD = 0
			' Zero or unparsable input just clears the label. A nonzero code that returns an empty
			' name is reported, and focus goes back with the error flag set.
			If Long.TryParse(txt親番号.Text, lngOYACD) = False OrElse lngOYACD = 0 Then
				lbl親番号名.Text = Nothing
			Else

				strOYANM = fncGet顧客名(lngOYACD).Trim

				If strOYANM = Nothing Then
					lbl親番号名.Text = "顧客未登録"
					mblnChk_Cancel = True
					txt親番号.Focus()
					mblnERR_On = True
				Else
					lbl親番号名.Text = strOYANM
				End If
			End If
		End If


		'強制処理 2007/06/01
		mblnEnd = True
		mblnChk_Cancel = False

	End Sub

	''' <summary>
	''' 加入店_LostFocus
	''' </summary>
	''' <param name="sender">加入店</param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub txt加入店_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt加入店.LostFocus
		' Same pattern for the joining store, with the name resolved through fncGetTenpoName.
		Dim intTENPO As Integer
		Dim strTenpoNM As String

		mblnERR_On = False

		If mblnChk_Cancel = False And txt加入店.NnsErrValue = False Then

			intTENPO = 0
			If Integer.TryParse(txt加入店.Text, intTENPO) = False OrElse intTENPO = 0 Then
				lbl加入店名.Text = Nothing
			Else

				strTenpoNM = fncGetTenpoName(intTENPO).Trim

				If strTenpoNM = Nothing Then
					lbl加入店名.Text = "店舗未登録"
					mblnChk_Cancel = True
					txt加入店.Focus()
					mblnERR_On = True
				Else
					lbl加入店名.Text = strTenpoNM
				End If
			End If
		End If

		'強制処理 2007/06/01
		mblnEnd = True
		mblnChk_Cancel = False


	End Sub

#End Region

End Class
