' Handles the keyboard for the customer master form and carries out its function-key actions.
' KeyDown covers several keys. Shift switches the function panel to page 2 until KeyUp restores
' page 1. Enter, Tab, the arrows, paging, Home and Space move focus or change values. Function
' keys go to CntFP.cntFkey_Down_Chk, and the panel's cntFkey_Down event arrives at
' CntFP_cntFkey_Down, which switches on the key number. sub処理区分画面設定 applies the mode in mint処理区分:
' it sets colours, the mode label and which keys are enabled through Fkey and subFkey_Function.
' The handlers share mblnChk_Cancel, mblnERR_On and mint処理区分.
Option Strict Off
Option Explicit On

Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

#Region "キーイベント"

    Private Sub FrmLD1001_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' mblnChk_Cancel stays True while the key is handled and is cleared at the end of the
        ' handler, since no branch leaves early.
        mblnChk_Cancel = True

        If e.KeyCode = Keys.ShiftKey Then
            CntFP.cntsubFP_Disp(2)
        Else
            If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
                ' Keys.F1 to Keys.F24 are consecutive, so F1 gives 1 and F12 gives 12. Keys 1, 3,
                ' 5, 6 and 7 leave focus where it is; every other key moves focus to the panel
                ' first and is pressed only when the field's check lets focus go.
                Select Case (e.KeyCode - Keys.F1) + 1           'ファンクションキー
                    Case F終了, F中止, Fフリー, F新規, F変更
                        CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
                    Case Else
                        If CntFP.Focus() Then CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
                End Select

            ElseIf e.KeyCode = Keys.Home Then           'Homeキー

                ' The active control's Tag is converted implicitly to an index into mudt項目Data, so
                ' a control that has focus when Home is pressed must carry a numeric Tag.
                Dim intControlTag As Integer = Me.ActiveControl.Tag

                ' A positive mintHome marks a field that has Home handling; other fields ignore
                ' the key.
                If mudt項目Data(intControlTag).mintHome > 0 Then
                    subHome_Key_Down(intControlTag)		'Homeキー制御
                End If

            ElseIf e.KeyCode = Keys.Up Then             'カーソルキー上
                ' The arguments are forward, tab-stop only, nested and wrap, so Up moves to the
                ' previous tab stop and wraps from the first field to the last.
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf e.KeyCode = Keys.Down Then           'カーソルキー下
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.PageUp Then         'PgUpキー
                txt顧客コード.Focus()
            ElseIf e.KeyCode = Keys.PageDown Then       'PgDownキー
                ' Searching backward from the code field with wrap selects the control just before
                ' it in tab order, which is the last tab stop when the code field comes first.
                Me.SelectNextControl(txt顧客コード, False, True, True, True)
            ElseIf e.KeyCode = Keys.Return Or e.KeyCode = Keys.Tab Then  'Enterキー
                ' These check boxes only test the main tab's last field, and chk売掛 below only
                ' tests the 売掛 tab's last field. Enter on any other check box just advances.
                If Me.ActiveControl.Name = "chk買上履歴集計" Or Me.ActiveControl.Name = "chkDM送付" Or Me.ActiveControl.Name = "chkメール送付" Then
                    If Me.ActiveControl.TabIndex = mintLastFieldOfMain Then
                        Tab顧客.SelectedIndex = C_属性Tab
                    Else
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                ElseIf Me.ActiveControl.Name = "chk売掛" Then
                    If Me.ActiveControl.TabIndex = mintLastFieldOfKake Then
                        Tab顧客.SelectedIndex = C_その他Tab
                    Else
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
                Else
                    ' The last field of each tab switches to the next tab in a cycle: メイン, 属性, 売掛,
                    ' その他 and back to メイン.
                    If Me.ActiveControl.TabIndex = mintLastFieldOfMain Then
                        Tab顧客.SelectedIndex = C_属性Tab
                    ElseIf Me.ActiveControl.TabIndex = mintLastFieldOfAttr Then
                        Tab顧客.SelectedIndex = C_売掛Tab
                    ElseIf Me.ActiveControl.TabIndex = mintLastFieldOfKake Then
                        Tab顧客.SelectedIndex = C_その他Tab
                    ElseIf Me.ActiveControl.TabIndex = mintLastFieldOfEtc Then
                        Tab顧客.SelectedIndex = C_メインTab
                    Else
                        ' In the code field, Enter runs the field's LostFocus logic directly with
                        ' the cancel flag cleared, so the code is checked as if focus had left.
                        If Me.ActiveControl.Name = "txt顧客コード" Then
                            mblnChk_Cancel = False
                            txt顧客コード_LostFocus(Me.ActiveControl, e)
                        Else
                            mblnChk_Cancel = False
                            ' Pending window messages are pumped while NnsTextBox's shared
                            ' exit-check flag is off. The flag is on again before focus moves on.
                            NnsTextBox.NnsTextBox.NnsExitCheckSh = False
                            System.Windows.Forms.Application.DoEvents()
                            NnsTextBox.NnsTextBox.NnsExitCheckSh = True

                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        End If
                    End If
                End If
                ' Marking Enter and Tab handled keeps the key from reaching the focused control
                ' after the form has already moved focus.
                e.Handled = True
            ElseIf e.KeyCode = Keys.Space Then          'スペースキー

                ' Any control whose name starts with "chk" is cast to CheckBox, so that prefix
                ' must only be used on check boxes.
                If Mid(Me.ActiveControl.Name, 1, 3) = "chk" Then

                    CType(Me.ActiveControl, CheckBox).Checked = Not CType(Me.ActiveControl, CheckBox).Checked

                End If
                ' Space is marked handled whatever control has focus, not only for check boxes.
                e.Handled = True
            End If
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Releasing Shift returns the panel to page 1. Every key-up is marked handled.
    ''' </summary>
    Private Sub FrmLD1001_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If e.KeyCode = Keys.ShiftKey Then
            CntFP.cntsubFP_Disp(1)
        End If

        e.Handled = True


    End Sub
#End Region

#Region "ファンクション処理"

    ''' <summary>
    ''' e is the key number from 1 to 24. Key 12 is tested by its literal value after the Select, so
    ''' the case matching key 12 runs first and then fnc実行処理. If mblnERR_On was raised during the
    ''' case, it is cleared and execution is skipped.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Dim wFrmKMF_Out As FrmKMF_Out.mFrmKMF_Out               '顧客マスタの情報を呼び出し画面
        Dim wFrmLD1001_POINT_Chg As FrmLD1001_POINT_Chg
        Dim wFrm設定 As FrmLD1001_設定
        Dim wFrmMT1010 As MT1010.mFrmMT1010
        Dim wlngKYAKU As Long
        Dim wintKAIIN_TENCD As Integer
        Dim wlngTanto As Long

        Select Case e
            Case F終了
                Me.Close()
            Case F中止           'クリア
                ' Cancel uses the same exit-check-off message pump before the screen is reset,
                ' then re-enables the code field and search button.
                NnsTextBox.NnsTextBox.NnsExitCheckSh = False
                System.Windows.Forms.Application.DoEvents()
                NnsTextBox.NnsTextBox.NnsExitCheckSh = True

                sub画面初期化()

                txt顧客コード.Enabled = True
                cmd検索.Enabled = True
                txt顧客コード.Focus()

            Case F担当
                mblnChk_Cancel = True

                ' Index 0 is passed as the Home target, with cancel set so field checks are held
                ' back.
                subHome_Key_Down(0)

            Case Fフリー           '処理区分　検索

                mint処理区分 = フリー

                sub処理区分画面設定()

            Case F新規           '処理区分　新規

                mint処理区分 = 新規

                sub処理区分画面設定()
            Case F変更           '処理区分　変更

                mint処理区分 = 変更

                sub処理区分画面設定()

            Case F削除           '処理区分　削除

                mint処理区分 = 削除

                sub処理区分画面設定()
            Case F出力
                'ﾏｽﾀ参照
                wFrmKMF_Out = New FrmKMF_Out.mFrmKMF_Out

                With wFrmKMF_Out
                    .mintInKaisya = gintIni会社
                    .mintInTenpo = gintIni店舗
                    .CommDB = gobjCommDB
                    .mblnIn有効 = gobjKmf.mbln有効
                    .mintInMaster = 22
                    .mintInMode = 1

                    mblnChk_Cancel = True														'2005.10.16
                    .ShowDialog()
                    ' Clearing the variable inside the With block is harmless, because With keeps
                    ' its own reference until End With.
                    wFrmKMF_Out = Nothing
                End With

                mblnChk_Cancel = True														'2005.10.16
                ' After the dialog, focus returns to the code field if it is enabled, otherwise to
                ' the next tab stop after it.
                If txt顧客コード.Enabled = True Then
                    txt顧客コード.Focus()
                Else
                    Me.SelectNextControl((txt顧客コード), True, True, True, True)
                End If
            Case F検索
                '移行顧客
                gblnIkouKyaku = False
                glngIkouKyaku = 0

                With gFrm顧客検索
                    .ShowDialog()
                    If .blnOutFlag = True Then
                        ' In 新規 mode the chosen customer is loaded as a migration source. Outside
                        ' 新規, its code is put in the field and validated through the LostFocus
                        ' routine.
                        If mint処理区分 = 新規 Then            '処理区分が新規の場合
                            gblnIkouKyaku = True
                            glngIkouKyaku = .lngKYAKU
                            '************************
                            '顧客内容の検索
                            '************************
                            gobjKmf.mudtKMF = New clsKmfLD.mclsKmfLD.Data(0) {}
                            ' Company and code are set both on the object and on element 0 of a
                            ' fresh one-element array before fnc顧客_get2 runs; display follows only
                            ' if it returns True.
                            gobjKmf.mintKaisya = gintIni会社
                            gobjKmf.mlngCCd = glngIkouKyaku

                            With gobjKmf
                                .mudtKMF(0).mintKAISYA = gintIni会社
                                .mudtKMF(0).mlngCCD = glngIkouKyaku
                            End With

                            If gobjKmf.fnc顧客_get2() = True Then

                                sub顧客内容表示()

                                ' The point conversion dialog is offered only for conversion types
                                ' 1 and 2. Any other type skips it.
                                Select Case gintPoint_ChgType
                                    Case 1, 2
                                        wFrmLD1001_POINT_Chg = New FrmLD1001_POINT_Chg

                                        With wFrmLD1001_POINT_Chg
                                            .mstrpoint_Chg = gstrPoint_Chg      'ﾎﾟｲﾝﾄ計算式表示
                                            .mintPoint_ChgType = gintPoint_ChgType
                                            .mlngKYAKU = 0
                                            Long.TryParse(txt顧客コード.Text, .mlngKYAKU)
                                            .mintOldPoint = 0
                                            ' Commas are stripped before parsing, so "1,250"
                                            ' becomes 1250. Unparseable text leaves the old point
                                            ' at 0.
                                            Integer.TryParse(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", ""), .mintOldPoint)
                                            .mdtbPoint = gdtbPoint  'ﾎﾟｲﾝﾄ操作明細記録
                                            .ShowDialog()

                                            If .mblnOutFlag = True Then
                                                ' The "0" format drops thousands separators, so 1250
                                                ' is shown as 1250.
                                                txt最終ﾎﾟｲﾝﾄ.Text = Format(.mintNewPoint, "0")
                                            End If

                                            ' Stamping runs whether or not the dialog returned a
                                            ' new point. Type 1 sets point date, time and purchase
                                            ' date, 2 sets only the purchase date, 3 sets point
                                            ' date and time, and any other value sets none.
                                            Select Case gintPoint_ChgDate
                                                Case 1
                                                    txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(Now, "yyyy/MM/dd")
                                                    txt最終ポイント時間.Text = Format(Now, "HH:mm:ss")
                                                    txt最終買上日.Text = Format(Now, "yyyy/MM/dd")
                                                Case 2
                                                    txt最終買上日.Text = Format(Now, "yyyy/MM/dd")
                                                Case 3
                                                    txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(Now, "yyyy/MM/dd")
                                                    txt最終ポイント時間.Text = Format(Now, "HH:mm:ss")
                                            End Select

                                        End With
                                        wFrmLD1001_POINT_Chg = Nothing
                                End Select
                            End If
                            '*******************************
                        Else
                            txt顧客コード.Text = Format(.lngKYAKU, "0")
                            txt顧客コード.Focus()
                            mblnChk_Cancel = False
                            sub顧客コード_LostFocus()
                        End If
                    End If
                End With

            Case F設定

                wFrm設定 = New FrmLD1001_設定
                wFrm設定.ShowDialog()

                wFrm設定 = Nothing


                ' The settings dialog may change panel state, so page 1 is redrawn afterward.
                CntFP.cntsubFP_Disp(1)


            Case F採番
                Sub顧客自動採番()
                txt顧客コード.Focus()
            Case F郵便
                Sub郵便番号新規()
                '2007/05/24 新規台帳登録をスキップ
                Fkey(F郵便) = False
                subFkey_Function()

                CntFP.cntsubFP_Disp(1)

            Case F店舗ＤＭ
                wlngKYAKU = 0
                wintKAIIN_TENCD = 0
                wlngTanto = 0

                ' Fields that fail to parse leave their code at 0, so the DM form receives 0
                ' rather than an error.
                Long.TryParse(txt顧客コード.Text, wlngKYAKU)
                Integer.TryParse(txt加入店.Text, wintKAIIN_TENCD)
                Long.TryParse(txt担当者.Text, wlngTanto)

                wFrmMT1010 = New MT1010.mFrmMT1010()

                With wFrmMT1010
                    .PCommDB = gobjCommDB       'CLASS      ADO.NET用
                    .PintMode = 1               'INTEGER    処理モード
                    .PintKAISYA = gintIni会社   'INTEGER    処理対象会社
                    .PlngKYAKU = wlngKYAKU      'LONG       顧客コード
                    .PstrZIPCD = txt郵便番号.Text       'STRING     郵便番号
                    .PstrNM = txt顧客名.Text				  'STRING     顧客名
                    ' The three address lines are trimmed and joined with no separator.
                    .PstrADDR = txt住所１.Text.Trim() + txt住所２.Text.Trim() + txt住所３.Text.Trim()         'STRING     アドレス
                    .PstrTEL = txt電話番号.Text         'STRING     電話番号
                    .PstrKEITAI = txt携帯番号.Text      'STRING     携帯番号

                    .PintTENPO = wintKAIIN_TENCD  '店舗コード
                    .PlngTANTO = wlngTanto        '担当者コード
                    .ShowDialog()
                End With
                wFrmMT1010 = Nothing

                CntFP.cntsubFP_Disp(1)


            Case Fﾎﾟｲﾝﾄ換算
                Select Case gintPoint_ChgType
                    Case 1, 2
                        wFrmLD1001_POINT_Chg = New FrmLD1001_POINT_Chg

                        With wFrmLD1001_POINT_Chg
                            .mstrpoint_Chg = gstrPoint_Chg      'ﾎﾟｲﾝﾄ計算式表示
                            .mintPoint_ChgType = gintPoint_ChgType
                            .mlngKYAKU = 0
                            Long.TryParse(txt顧客コード.Text, .mlngKYAKU)
                            '2007/02/22 ポイント修正時は表示項目をクリア
                            .mintOldPoint = 0
                            .mdtbPoint = gdtbPoint  'ﾎﾟｲﾝﾄ操作明細記録
                            .ShowDialog()

                            If .mblnOutFlag = True Then
                                txt最終ﾎﾟｲﾝﾄ.Text = Format(.mintNewPoint, "0")
                            End If

                            Select Case gintPoint_ChgDate
                                Case 1
                                    txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(Now, "yyyy/MM/dd")
                                    txt最終ポイント時間.Text = Format(Now, "HH:mm:ss")
                                    txt最終買上日.Text = Format(Now, "yyyy/MM/dd")
                                Case 2
                                    txt最終買上日.Text = Format(Now, "yyyy/MM/dd")
                                Case 3
                                    txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(Now, "yyyy/MM/dd")
                                    txt最終ポイント時間.Text = Format(Now, "HH:mm:ss")
                            End Select

                        End With
                        wFrmLD1001_POINT_Chg = Nothing
                End Select

                CntFP.cntsubFP_Disp(1)
            Case F消去
                mint処理区分 = 消去

                sub処理区分画面設定()
            Case F詳細
                Sub詳細表示処理(txt顧客コード.Text)
        End Select

        If mblnERR_On Then
            mblnERR_On = False
            Exit Sub
        End If

        If e = 12 Then
            If fnc実行処理() = True Then
                sub画面初期化()

                txt顧客コード.Enabled = True
                cmd検索.Enabled = True
                txt顧客コード.Focus()
            End If
        End If

        e = 0

    End Sub

    Private Sub sub処理区分画面設定()

        ' All three optional keys are switched off on every mode change, so each mode below only
        ' has to enable the ones it allows.
        Fkey(F採番) = False
        subFkey_Function()

        Fkey(F消去) = False
        subFkey_Function()

        Fkey(Fﾎﾟｲﾝﾄ換算) = False
        subFkey_Function()

        Select Case mint処理区分
            Case フリー                                            '----------検索モード
                fncChangeBackColor(gcolBフリー)                             'BackColor変更

                lbl処理区分.ForeColor = gcolFフリー
                lbl処理区分.Text = ""

                CntFP.mcntFPstrB_NAME(F検索) = "顧客検索"
                Fkey(F検索) = True
                subFkey_Function()

            Case 新規                                            '----------新規モード
                fncChangeBackColor(gcolB新規)                             'BackColor変更

                lbl処理区分.Text = "[ 新規処理 ]"
                lbl処理区分.ForeColor = gcolF新規
                lbl処理区分.Text = "[ 新規処理 ]"

                ' Automatic numbering is offered in 新規 mode only when gintNewKokyakuCD is 1.
                If gintNewKokyakuCD = 1 Then
                    Fkey(F採番) = True
                End If
                subFkey_Function()

                ' In 新規 mode the search key is captioned "移行顧客" but left disabled.
                CntFP.mcntFPstrB_NAME(F検索) = "移行顧客"
                Fkey(F検索) = False
                subFkey_Function()

                ' A Nothing string compares equal to "", so this tests for a non-blank customer
                ' code. Point conversion needs both a code and conversion type 1 or 2.
                If Trim(txt顧客コード.Text) <> Nothing Then
                    If gintPoint_ChgType = 1 Or gintPoint_ChgType = 2 Then
                        Fkey(Fﾎﾟｲﾝﾄ換算) = True
                    End If
                    subFkey_Function()
                End If
            Case 変更                                             '----------変更モード

                fncChangeBackColor(gcolB変更)                             'BackColor変更

                lbl処理区分.Text = "[ 新規処理 ]"
                lbl処理区分.ForeColor = gcolF変更
                lbl処理区分.Text = "[ 変更処理 ]"

                txt削除日.ReadOnly = False

                CntFP.mcntFPstrB_NAME(F検索) = "顧客検索"
                Fkey(F検索) = True
                subFkey_Function()


                If Trim(txt顧客コード.Text) <> Nothing Then
                    If gintPoint_ChgType = 1 Or gintPoint_ChgType = 2 Then
                        Fkey(Fﾎﾟｲﾝﾄ換算) = True
                    End If
                    subFkey_Function()
                End If
            Case 削除                                         '----------削除モード

                fncChangeBackColor(gcolB削除)                             'BackColor変更

                lbl処理区分.Text = "[ 新規処理 ]"
                lbl処理区分.ForeColor = gcolF削除
                lbl処理区分.Text = "[ 削除処理 ]"

                txt削除日.ReadOnly = True

                CntFP.mcntFPstrB_NAME(F検索) = "顧客検索"
                Fkey(F検索) = True
                subFkey_Function()

                ' The 消去 key is offered in 削除 mode only when gintKMF_ELASE is 1 and no customer
                ' code is entered.
                If gintKMF_ELASE = 1 Then
                    If Trim(txt顧客コード.Text) = Nothing Then

                        Fkey(F消去) = True
                        subFkey_Function()

                    End If
                End If

            Case 消去                                         '----------消去モード

                fncChangeBackColor(Color.LightCoral)                             'BackColor変更

                lbl処理区分.Text = "[ 消去処理 ]"
                lbl処理区分.ForeColor = Color.Red

                ' 消去 mode turns search off and output on, and one refresh applies both changes.
                Fkey(F検索) = False

                Fkey(F出力) = True
                subFkey_Function()

        End Select

        ' Cancel is set before focus moves so the move does not run field checks.
        mblnChk_Cancel = True														'2005.10.16
        If txt顧客コード.Enabled = True Then
            txt顧客コード.Focus()
        Else
            Me.SelectNextControl((txt顧客コード), True, True, True, True)
        End If

    End Sub

    ''' <summary>
    ''' Paints the form and all four tab pages in the mode colour. The function always returns True.
    ''' </summary>
    Private Function fncChangeBackColor(ByRef colColor As System.Drawing.Color) As Boolean

        fncChangeBackColor = True
        Me.BackColor = colColor                 '画面
        tabメイン.BackColor = colColor
        tab属性.BackColor = colColor
        tab売掛.BackColor = colColor
        tabその他.BackColor = colColor

    End Function
#End Region

End Class
