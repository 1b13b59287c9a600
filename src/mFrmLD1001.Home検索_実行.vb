' Handles the customer-entry form's master-code lookups, staff confirmation, execute step and tab
' behaviour. Lookups go through subHome_Key_Down, which opens the master-picker dialog set up for
' the focused field and writes the picked code and name back. Tag 0 is the staff lookup: its
' result flows into subTANTO_Get for the existence and password checks, then into subTANTO_OK,
' which stores the staff and sets point-edit access. fnc実行処理 asks the user to confirm, loads the
' key into the shared gobjKmf object and hands off to the new, change, delete or erase routine.
' The shared flag mblnChk_Cancel is raised around dialogs and lowered just before validation,
' because subTANTO_Get checks only while it is False.
Option Strict Off
Option Explicit On

Imports System.Data.OracleClient
Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form



    '-------------------------------------------------------------------------------
    ' 関数名 : subHome_Key_Down
    ' 機能   : マスター検索
    ' 説明   :
    ' 引数   : intTag - 項目タグ
    ' 戻り値 :
    ' 備考   : 
    '-------------------------------------------------------------------------------
    Private Sub subHome_Key_Down(ByVal intTag As Integer)
        Dim intMaster As Integer
        Dim objMaster As frmMASTER_GET.mfrmMASTER_GET

        ' The master kind to search comes from the item-table entry for the tag, so the tag must
        ' be a valid index into mudt項目Data.
        intMaster = mudt項目Data(intTag).mintHome
        objMaster = New frmMASTER_GET.mfrmMASTER_GET

        'DB設定
        With objMaster
            ' The dialog uses this form's common DB object and connection and is given the current
            ' company code.
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate
            'MATE会社コード設定
            'パラメータ設定
            .mblnInCond1_Flag = False
            .mstrInCond1_Name = vbNullString
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = vbNullString
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            .mintInMaster = intMaster
            .mintInKaisya = gintIni会社

        End With
        mblnChk_Cancel = True
        ' Tag 0 always means the staff lookup, whatever control has focus. Any other tag takes its
        ' label and range from the focused control's name; for example, focus on txt郵便番号 gives a 0
        ' to 9999999 range. If no case matches, condition 1 keeps an empty label and a 0 to 0
        ' range.
        If intTag = 0 Then
            objMaster.mstrInCond1_Name = "担当者コード:"
            objMaster.mlngInCond1_From = 0
            objMaster.mlngInCond1_To = 99999999999999
        Else
            Select Case Me.ActiveControl.Name

                Case "txt顧客コード"
                    objMaster.mstrInCond1_Name = "顧客コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 99999999999999
                Case "txt履歴コード"
                    objMaster.mstrInCond1_Name = "履歴コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 99999999999999
                Case "txt郵便番号"
                    objMaster.mstrInCond1_Name = "郵便番号:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999999
                Case "txt親番号"
                    objMaster.mstrInCond1_Name = "顧客コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 99999999999999
                Case "txt加入店"
                    objMaster.mstrInCond1_Name = "店舗コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 99999
                Case "txt担当者"
                    objMaster.mstrInCond1_Name = "担当者コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 99999
                Case "txt紹介者"
                    objMaster.mstrInCond1_Name = "顧客コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 99999
                Case "txt地区"
                    ' Only the district, free-code and card fields also pass a sub-master key
                    ' through mintInMasterSub.
                    objMaster.mintInMasterSub = C_Main_地区
                    objMaster.mstrInCond1_Name = "地区:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 99999
                Case "txt自由１"
                    objMaster.mintInMasterSub = C_Main_自由1
                    ' Each free field's label comes from gstrFreeCode at the field number minus
                    ' one, so txt自由３ uses gstrFreeCode(2).
                    objMaster.mstrInCond1_Name = gstrFreeCode(0) & ":"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999
                Case "txt自由２"
                    objMaster.mintInMasterSub = C_Main_自由2
                    objMaster.mstrInCond1_Name = gstrFreeCode(1) & ":"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999
                Case "txt自由３"
                    objMaster.mintInMasterSub = C_Main_自由3
                    objMaster.mstrInCond1_Name = gstrFreeCode(2) & ":"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999
                Case "txt自由４"
                    objMaster.mintInMasterSub = C_Main_自由4
                    objMaster.mstrInCond1_Name = gstrFreeCode(3) & ":"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999
                Case "txt自由５"
                    objMaster.mintInMasterSub = C_Main_自由5
                    objMaster.mstrInCond1_Name = gstrFreeCode(4) & ":"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999
                Case "txt自由６"
                    objMaster.mintInMasterSub = C_Main_自由6
                    objMaster.mstrInCond1_Name = gstrFreeCode(5) & ":"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999
                Case "txt売掛親コード"
                    objMaster.mstrInCond1_Name = "顧客コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 9999
                Case "txtご利用カード"
                    objMaster.mintInMasterSub = C_Main_カード
                    objMaster.mstrInCond1_Name = "カード会社コード:"
                    objMaster.mlngInCond1_From = 0
                    objMaster.mlngInCond1_To = 999
            End Select
        End If

        'フォームの大きさ変更
        If objMaster.mblnInCond1_Flag = True Then
            objMaster.Height = 500

            If objMaster.mblnInCond2_Flag = True Then
                objMaster.Height = 525
            End If
        End If


        ' The flag stays True while the dialog is open and is lowered only on specific successful
        ' paths below.
        mblnChk_Cancel = True

        'フォームをロードする
        objMaster.ShowDialog()

        '顧客を取得するかどうか
        If objMaster.mblnOutFlag Then
            If intTag = 0 Then
                ' The staff pick writes the global staff code and header slot 8 first, because
                ' subTANTO_Get reads the code back from that slot. The cancel flag is then lowered
                ' so subTANTO_Get does not skip its checks.
                glngIni担当者 = objMaster.mlngOutCD
                CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "#0")
                mblnChk_Cancel = False

                ' Runs the existence and password check. On failure that check reopens this lookup
                ' with tag 0, so the two methods call each other until a staff is accepted or the
                ' dialog is cancelled.
                Call subTANTO_Get(True)

                ' Function keys, header and footer are refreshed after the check so they show the
                ' outcome of it.
                Call subFkey_Function()
                CntHP.mcntHP_Disp()
                CntFP.cntsubFP_Disp(1)

            Else
                '取得する場合
                Select Case Me.ActiveControl.Name
                    '顧客コード
                    Case "txt顧客コード"
                        ' The customer name is fetched again through fncGet顧客名 rather than taken
                        ' from the dialog. Focus is sent through CntFP to txt履歴コード instead of the
                        ' next tab stop.
                        txt顧客コード.Text = Format(objMaster.mlngOutCD, "#0")
                        txt顧客名.Text = fncGet顧客名(objMaster.mlngOutCD)
                        mblnChk_Cancel = False
                        CntFP.Focus()
                        txt履歴コード.Focus()
                        '履歴コード
                    Case "txt履歴コード"
                        txt履歴コード.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl履歴名前.Text = fncGet顧客名(objMaster.mlngOutCD)
                        ' Each remaining case writes the code and the trimmed name, then moves
                        ' focus to the next tab stop after the active control.
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '郵便番号
                    Case "txt郵便番号"
                        ' The postal code is shown with a hyphen: 1234567 becomes 123-4567, and 5
                        ' becomes 000-0005. Address lines are filled from the dialog only where
                        ' they are blank, so typed addresses are kept.
                        txt郵便番号.Text = Format(objMaster.mlngOutCD, "000-0000")
                        If txt住所１.Text.Trim = vbNullString Then
                            txt住所１.Text = objMaster.mstrOutNM.Trim
                        End If
                        If txt住所２.Text.Trim = vbNullString Then
                            txt住所２.Text = objMaster.mstrOutNM2.Trim
                        End If
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '親番号
                    Case "txt親番号"
                        txt親番号.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl親番号名.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '加入店
                    Case "txt加入店"
                        txt加入店.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl加入店名.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '担当者
                    Case "txt担当者"
                        txt担当者.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl担当者名.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '紹介者
                    Case "txt紹介者"
                        txt紹介者.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl紹介者名.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        '地区
                    Case "txt地区"
                        txt地区.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl地区名.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由１"
                        txt自由１.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl自由名１.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由２"
                        txt自由２.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl自由名２.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由３"
                        txt自由３.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl自由名３.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由４"
                        txt自由４.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl自由名４.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由５"
                        txt自由５.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl自由名５.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt自由６"
                        txt自由６.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl自由名６.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txt売掛親コード"
                        txt売掛親コード.Text = Format(objMaster.mlngOutCD, "#0")
                        lbl売掛親名.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Case "txtご利用カード"
                        txtご利用カード.Text = Format(objMaster.mlngOutCD, "##0")
                        lblカード名.Text = objMaster.mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select

            End If
        Else
            'キャンセルの場合
            If intTag = 0 Then
                ' On a cancelled staff lookup only the function keys are refreshed; this method
                ' leaves the header slots as they were.
                subFkey_Function()
            End If

        End If
        'クラス開放
        objMaster = Nothing
    End Sub

    '-------------------------------------------------------------------------------
    ' 関数名 : subTANTO_Get
    ' 機能   : 担当者データチェック
    ' 説明   : 担当者マスター存在チェック
    ' 　    : パスワードチェック
    '         メモリー変数に担当者コード、名称、レベルを保存
    '         画面転送変数に担当者コード、名称を設定
    ' 引数   : blnCheck - パスワードチェックを行うかどうか
    ' 戻り値 :
    ' 備考   : 
    '-------------------------------------------------------------------------------
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)
        Dim lngTANTO_Code As Long

        ' The error flag starts True and is cleared only inside subTANTO_OK, so the skip path and
        ' every failing path leave it True.
        mblnERR_On = True
        ' While the cancel flag is up no check is made; the method only redraws the header and
        ' lowers the flag at the end.
        If mblnChk_Cancel = True Then

        Else
            ' The staff code is read back as text from header slot 8, and CLng raises an error if
            ' that text is not numeric.
            lngTANTO_Code = CLng(CntHP.mcntHP_NAME(8))
            'コントロールデータチェック
            gobjTanto.mintKAISYA = gintIni会社
            gobjTanto.mlngCD = CInt(lngTANTO_Code)


            ' fncTANTO_Check works on the company and code set just above. A True result leads to
            ' the password step; False writes the not-registered text into header slot 9 and
            ' reopens the staff lookup.
            If gobjTanto.fncTANTO_Check = True Then
                'パスワードチェック

                If blnCheck = False Then
                    Call subTANTO_OK(lngTANTO_Code)
                Else

                    ' A stored password of 0 means no password is asked for; otherwise the value
                    ' from the password dialog must equal the stored one. Example: stored 1234 and
                    ' entered 1234 is accepted, while entered 0 shows message 32 and reopens the
                    ' staff lookup.
                    If gobjTanto.mintPassWord = 0 Then
                        Call subTANTO_OK(lngTANTO_Code)
                    Else

                        gobjPassWord.ShowDialog()
                        If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                            Call subTANTO_OK(lngTANTO_Code)

                        Else
                            gobjCommDB.FncGET_MSG(32, 0)
                            MsgBox(gobjCommDB.mstrMsg_1)
                            mblnERR_On = True
                            'キャンセル処理
                            subHome_Key_Down(0)
                        End If
                    End If
                End If
            Else
                'キャンセル処理
                CntHP.mcntHP_NAME(9) = "担当者未登録"
                mblnERR_On = True
                subHome_Key_Down(0)
            End If
        End If
        ' Runs on every path after any nested lookup has returned, so the header shows the final
        ' staff and the cancel flag always ends lowered.
        CntHP.mcntHP_Disp()
        mblnChk_Cancel = False
    End Sub

    '-------------------------------------------------------------------------------
    ' 関数名 : subTANTO_OK
    ' 機能   : 担当者確定処理
    ' 説明   : メモリー変数に担当者コード、名称、レベルを保存
    '         画面転送変数に担当者コード、名称を設定
    ' 引数   : lngTANTO - 担当者コード
    ' 戻り値 :
    ' 備考   : 
    '-------------------------------------------------------------------------------
    Private Sub subTANTO_OK(ByVal lngTANTO As Long)

        ' Header slots 8 and 9 receive the code and the name. The globals receive the staff code
        ' and level used by the rest of the form.
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "#0")
        CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name

        glngIni担当者 = lngTANTO
        gintIni担当Level = gobjTanto.mintLevel

        ' Clearing the error flag is the only signal that a staff was accepted.
        mblnERR_On = False

        ' Focus goes to the FAX box, or to the control after it when the box is disabled.
        If Me.txtFAX番号.Enabled = True Then
            txtFAX番号.Focus()
        Else
            Me.SelectNextControl(Me.txtFAX番号, True, True, True, True)
        End If

        ' Point editing is restricted only when gint顧客PintEdit is 1. In that case txt最終ﾎﾟｲﾝﾄ stays
        ' enabled if the accepted staff equals glng顧客PintUnLock or the terminal flag is 1.
        ' Otherwise it is disabled and item 50 is marked invalid in gobjKmf. Because glngIni担当者
        ' was set just above, the comparison uses the newly accepted staff.
        If gint顧客PintEdit = 1 Then
            '入力可
            If glng顧客PintUnLock = glngIni担当者 Then
                '顧客利用権限のある場合。制限なし
                Me.txt最終ﾎﾟｲﾝﾄ.Enabled = True
            Else
                If gint端末顧客PntEdt = 1 Then
                    Me.txt最終ﾎﾟｲﾝﾄ.Enabled = True
                Else
                    Me.txt最終ﾎﾟｲﾝﾄ.Enabled = False
                    gobjKmf.mbln有効(50) = False
                End If
            End If
        Else
            Me.txt最終ﾎﾟｲﾝﾄ.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Each furigana event appends the reading to txtカナ名 as half-width katakana, cutting the
    ''' appended part (not the whole text) to 32 characters. An empty reading clears the box.
    ''' Example: やまだ becomes ﾔﾏﾀﾞ, which is four characters because the voiced mark is a separate
    ''' character.
    ''' </summary>
    Private Sub txt顧客名_NnsFurigana(ByVal strFurigana As String) Handles txt顧客名.NnsFurigana
        If strFurigana <> "" Then
            txtカナ名.Text = txtカナ名.Text & Strings.Left(StrConv(StrConv(strFurigana, VbStrConv.Katakana), VbStrConv.Narrow), 32)
        Else
            txtカナ名.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the chosen operation ran and reported success. Each No answer returns
    ''' False before the record is even looked up.
    ''' </summary>
    Private Function fnc実行処理() As Boolean
        '-------------------------------------------------------------------------------
        ' 機能   : 実行処理チェック
        ' 説明   : 新規:顧客情報の存在チェック
        '         変更、削除, 消去:顧客情報の不存在チェック
        '         
        ' 引数   : なし
        ' 戻り値 : True  - 入力されたデータにエラーがない
        '         False - エラーがある
        ' 備考   : 
        '-------------------------------------------------------------------------------
        Dim strMsg As String
        Dim strMsg_1 As String = ""
        Dim wkKey As System.Windows.Forms.DialogResult
        Dim blnu As Boolean
        Dim blnRet As Boolean

        ' With the execute-check setting on, a Yes/No confirmation comes first in every mode.
        ' Erase uses fixed text, and the other modes use a stored message.
        If gblnIni実行chk = True Then
            Select Case mint処理区分
                Case 新規
                    Call gobjCommDB.FncGET_MSG(11, 0)
                    strMsg_1 = gobjCommDB.mstrMsg_1
                Case 変更
                    Call gobjCommDB.FncGET_MSG(12, 0)
                    strMsg_1 = gobjCommDB.mstrMsg_1
                Case 削除
                    Call gobjCommDB.FncGET_MSG(13, 0)
                    strMsg_1 = gobjCommDB.mstrMsg_1
                Case 消去
                    strMsg_1 = "消去を実行しても良いですか"
            End Select
            wkKey = MessageBox.Show(strMsg_1, "確認", MessageBoxButtons.YesNo)
            '確認
            If wkKey = System.Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        ' Erase always asks a second time, with No as the default button, since its message warns
        ' that the customer cannot be restored.
        If mint処理区分 = 消去 Then
            strMsg_1 = "実行を行うとこの顧客は完全に消去され復元できません。" & vbCrLf
            strMsg_1 = strMsg_1 & "実行してもいいですか" & vbCrLf
            wkKey = MessageBox.Show(strMsg_1, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            '確認
            If wkKey = System.Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        With gobjKmf
            'クラスの場合
            .mudtKMF(0).mintKAISYA = gintIni会社

            .mudtKMF(0).mintTENPO = gintIni処理店舗

            .mudtKMF(0).mlngCCD = 0
            gobjKmf.mintKaisya = gintIni会社
            ' mlngCCd is set with Val while the record key is set with TryParse. For the text 12a,
            ' Val gives 12 but TryParse gives 0, and empty or non-numeric text leaves the record
            ' key at 0.
            gobjKmf.mlngCCd = CLng(Val(txt顧客コード.Text))

            Long.TryParse(txt顧客コード.Text, .mudtKMF(0).mlngCCD)


            .mudtKMF(0).mlngCD = 0
            Long.TryParse(txt履歴コード.Text, .mudtKMF(0).mlngCD)

            ' blnu tells whether fnc顧客_get2 found a record for this key. New mode requires that
            ' none exists; the other modes require that one does.
            blnu = gobjKmf.fnc顧客_get2()


            If mint処理区分 = 新規 Then
                If blnu = True Then
                    ' The warning puts the customer code between two message parts and adds a
                    ' second message below. The result stays False.
                    Call gobjCommDB.FncGET_MSG(122, 85)
                    strMsg = gobjCommDB.mstrMsg_1 & Format(.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                    Call gobjCommDB.FncGET_MSG(41, 0)
                    MsgBox(strMsg & vbCrLf & vbCrLf & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    blnRet = False
                ElseIf gblnIkouKyaku = True Then
                    Dim wkCD As Long = 0
                    wkCD = 0
                    Long.TryParse(txt顧客コード.Text, wkCD)
                    ' fnc移行削除処理 reads the customer code from this text box, so the migration code
                    ' is placed there first and the typed code is restored after it. If the
                    ' migration delete fails, blnRet stays False and the failure message is shown.
                    txt顧客コード.Text = Format(glngIkouKyaku, "0")
                    '旧顧客データを先に削除
                    If fnc移行削除処理() = True Then
                        txt顧客コード.Text = Format(wkCD, "0")
                        blnRet = fnc新規登録処理()
                    Else
                        txt顧客コード.Text = Format(wkCD, "0")
                    End If
                Else
                    blnRet = fnc新規登録処理()
                End If
            Else
                If blnu = False Then
                    Call gobjCommDB.FncGET_MSG(122, 86)
                    strMsg = gobjCommDB.mstrMsg_1 & Format(.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                    Call gobjCommDB.FncGET_MSG(42, 0)
                    MsgBox(strMsg & vbCrLf & vbCrLf & gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    blnRet = False
                Else
                    'データのある場合。処理区分により分岐処理
                    Select Case mint処理区分
                        ' Only the three non-new modes reach this Select, and a mode not listed
                        ' leaves blnRet False.
                        Case 消去
                            blnRet = Fnc消去処理()
                        Case 変更
                            blnRet = fnc変更処理()
                        Case 削除
                            blnRet = fnc削除処理()
                    End Select
                End If
            End If

            '処理結果メッセージ
            If blnRet Then
                Select Case mint処理区分
                    Case 新規
                        Call gobjCommDB.FncGET_MSG(122, 81)
                        CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                    Case 変更
                        Call gobjCommDB.FncGET_MSG(122, 82)
                        CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                    Case 削除
                        Call gobjCommDB.FncGET_MSG(122, 83)
                        CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                    Case 消去
                        Call gobjCommDB.FncGET_MSG(122, 83)
                        CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(.mudtKMF(0).mlngCCD, "#0") & "消去しました。"
                End Select
                CntFP.cntsubFP_Disp(5)
            Else
                Call gobjCommDB.FncGET_MSG(122, 89)
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
            End If
        End With
        Return blnRet
    End Function
    ''' <summary>
    ''' On a tab change, focus moves to the next control if the tab has at least one enabled item
    ''' between its starting index (6, 27, 40 or 53) and mintMax_項目. The loop index decides only
    ''' whether focus moves, not where it goes.
    ''' </summary>
    Private Sub Tab顧客_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tab顧客.Selected
        Dim i As Integer
        Select Case Tab顧客.SelectedIndex
            Case C_メインTab
                For i = 6 To mintMax_項目
                    If mbln有効(i) And cntTextBox(i) IsNot Nothing Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Exit For
                    End If
                Next
            Case C_属性Tab
                '売掛タブに有効な表示項目がない場合

                If mintLastFieldOfAttr = 0 Then
                    mblnChk_Cancel = True
                    gobjCommDB.FncGET_MSG(92, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    mblnChk_Cancel = True
                    Tab顧客.SelectedIndex = C_メインTab
                    Exit Sub

                End If
                For i = 27 To mintMax_項目
                    If mbln有効(i) And cntTextBox(i) IsNot Nothing Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Exit For
                    End If
                Next
            Case C_売掛Tab
                'カードタブに有効な表示項目がない場合
                If mintLastFieldOfKake = 0 Then
                    mblnChk_Cancel = True
                    gobjCommDB.FncGET_MSG(92, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    mblnChk_Cancel = True
                    Tab顧客.SelectedIndex = C_メインTab
                    Exit Sub
                End If
                ' The sales and other tabs test only mbln有効, not whether cntTextBox holds a
                ' control.
                For i = 40 To mintMax_項目
                    If mbln有効(i) Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Exit For
                    End If
                Next
            Case C_その他Tab
                'その他タブに有効な表示項目がない場合
                If mintLastFieldOfEtc = 0 Then
                    mblnChk_Cancel = True
                    gobjCommDB.FncGET_MSG(92, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
                    mblnChk_Cancel = True
                    Tab顧客.SelectedIndex = C_メインTab
                    Exit Sub
                End If
                For i = 53 To mintMax_項目
                    If mbln有効(i) Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Exit For
                    End If
                Next
        End Select
    End Sub


    Private Sub cmd検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd検索.Click

        ' The active control's Tag is the item index. A control with no Tag converts to 0 and so
        ' starts the staff lookup.
        subHome_Key_Down(CInt(ActiveControl.Tag))

    End Sub

    ''' <summary>
    ''' Draws one tab header per call. The selected tab gets red text on a transparent fill and the
    ''' others gray text on white, with the text centred both ways in the tab's bounds.
    ''' </summary>
    Public Sub TabCon_Draw(sender As Object, e As System.Windows.Forms.DrawItemEventArgs)
        '描画先のTabControlを取得
        Dim tabCon As System.Windows.Forms.TabControl = CType(sender, System.Windows.Forms.TabControl)
        'e.IndexはイベントがあったTabPageのインデックス
        '対象のTabPageを取得する
        Dim tabPage As System.Windows.Forms.TabPage = tabCon.TabPages(e.Index)
        'TabPageの名前
        Dim tabName As String = tabPage.Text

        '文字列を描画する長方形の範囲を決定
        Dim rect As New System.Drawing.Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        '書式を指定
        Dim sf As New System.Drawing.StringFormat()
        sf.Alignment = System.Drawing.StringAlignment.Center
        sf.LineAlignment = System.Drawing.StringAlignment.Center

        ' NnsExitCheckSh is turned off only for the painting calls and turned back on right after
        ' them.
        NnsTextBox.NnsTextBox.NnsExitCheckSh = False
        'TabPageのテキストを描画する色
        Dim textColor As System.Drawing.Brush
        Dim backColor As System.Drawing.Brush
        'TabItemが選択されているか調べ、色を変える
        If e.State = System.Windows.Forms.DrawItemState.Selected Then
            textColor = System.Drawing.Brushes.Red
            backColor = System.Drawing.Brushes.Transparent
        Else
            textColor = System.Drawing.Brushes.Gray
            backColor = System.Drawing.Brushes.White
        End If
        'TabItemを塗る
        e.Graphics.FillRectangle(backColor, e.Bounds)
        'テキストを描画する
        e.Graphics.DrawString(tabName, e.Font, textColor, rect, sf)
        NnsTextBox.NnsTextBox.NnsExitCheckSh = True


    End Sub
    Private Sub txtRADDR2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRADDR2.TextChanged

    End Sub

    Private Sub txtRYOSYU_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRYOSYU.TextChanged

    End Sub

    ''' <summary>
    ''' For the end, stop, free, new and change keys, e is copied to the cancel flag and its
    ''' opposite to the exit-check switch; other keys change nothing.
    ''' </summary>
    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse
        Select Case intI
            Case F終了, F中止, Fフリー, F新規, F変更
                mblnChk_Cancel = e
                NnsTextBox.NnsTextBox.NnsExitCheckSh = Not e
        End Select

    End Sub

    ''' <summary>
    ''' Sets the company and store code on the shared gobjTenpo, runs its check and returns the name
    ''' the object then holds. The check's return value is not used.
    ''' </summary>
    Private Function fncGetTenpoName(ByRef inTenpo As Integer) As String

        '-------------------------------------------------------------------------------
        ' 機能   : 店舗名取得
        ' 説明   :
        ' 引数   : inTenpo - 店舗コード
        ' 戻り値 : 店舗名
        ' 備考   : 
        '-------------------------------------------------------------------------------
        With gobjTenpo
            .mintKAISYA = gintIni会社
            .mintCD = inTenpo

            .fncTENPO_Check()

        End With
        '念のため取得
        Return gobjTenpo.mstrTENPO_Name
    End Function
    ''' <summary>
    ''' Uses the same shared gobjKmf as fnc実行処理 and sets its mintKaisya and mlngCd, so calling it
    ''' changes that object's fields.
    ''' </summary>
    Private Function fncGet顧客名(ByRef inCd As Long) As String

        '-------------------------------------------------------------------------------
        ' 機能   : 顧客名取得
        ' 説明   :
        ' 引数   : inCd - 顧客コード
        ' 戻り値 : 顧客名
        ' 備考   : 
        '-------------------------------------------------------------------------------
        With gobjKmf
            .mintKaisya = gintIni会社
            .mlngCd = inCd


            .fncKmf_Check2()

        End With
        '念のため取得
        Return gobjKmf.mstrKmf_Name
    End Function


    ''' <summary>
    ''' A sub key of 0 returns Nothing without any lookup. Otherwise gobjSname is keyed by company,
    ''' main key and sub key, and its name is returned.
    ''' </summary>
    Private Function fncGetSName(ByVal MainKey As Integer, ByVal SubKey As Integer) As String

        If SubKey = 0 Then Return Nothing
        With gobjSname
            .mintKaisya = gintIni会社
            .mintMain = MainKey
            .mlngSub = SubKey
            .fncSname_Check()

        End With
        '念のため取得
        Return gobjSname.mstrSname_Name
    End Function
End Class
