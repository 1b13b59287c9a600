Partial Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    '画面項目情報読み込みコントロールセット処理
    Private Sub sub画面項目セット処理()

        '画面項目の位置情報を初期化
        mintLastFieldOfMain = 0
        ' Each of these four markers ends as the largest mintIndex among the shown items of its
        ' section: Main, Attr, Kake or Etc. It stays 0 when no item of that section is shown. The
        ' result does not depend on the order of the items, because only the largest value is
        ' kept.
        mintLastFieldOfAttr = 0
        ' The Kake marker is reset here because only the 売掛 rows can raise it, from 顧客名売掛 through
        ' サイト4. When none of them is shown, it must read 0 rather than a value left over from an
        ' earlier layout of the form.
        mintLastFieldOfKake = 0
        ' The Etc marker is raised only by FAX, both mail boxes, 親番号, 担当者, 紹介者, 顧客名その他, 売価区分, the
        ' last point date, time and value, 預りポイント and ご利用カード. Like the other three markers, it
        ' starts again from 0 on every call.
        mintLastFieldOfEtc = 0

        '有効項目のフラグを初期化
        gobjKmf.mbln有効 = New Boolean(80) {}

        ' gobjKmf.mbln有効 was just given 81 slots, numbered 0 to 80, all False. The highest slot
        ' raised below is 80, by item 3, so raising a slot above 80 would throw
        ' IndexOutOfRangeException. Building a new array drops every flag left by an earlier call.
        ' Slots 0 and 74 to 79 are never raised here, so they are always False when this method
        ' ends.
        Dim intCnt As Integer = 0
        ' Item numbers run from 1 to mintMax_項目. mudt項目Data and mbln有効 are read and written at
        ' index intCnt, so both must reach mintMax_項目; slot 0 of each is never touched here. If
        ' mintMax_項目 is below 1 the loop does not run, and every KMF flag stays False. mbln有効 is
        ' not rebuilt here, so any entry without a matching Case keeps its old value.
        For intCnt = 1 To mintMax_項目
            ' Every case below follows the same steps. It hides the item's controls and clears its
            ' flags, tests the item's level, then shows and places the controls, raises the flags
            ' and updates one section marker. Numbers above 77 match no Case and are skipped
            ' without a change.
            Select Case intCnt

                ' Item 1 has no control and no level test, so KMF slot 1 is True after every call
                ' whatever the setup holds. From here on, the KMF slot a case raises is fixed in
                ' its code and is usually not its item number.
                Case C_会社
                    ' Only the KMF slot at index intCnt is written here. The form's own mbln有効
                    ' entry for this item is never assigned in this case. fnc新規登録処理 tests no KMF
                    ' slot for the company, because it always stores gintIni会社, so this flag does
                    ' not change what that save writes.
                    gobjKmf.mbln有効(intCnt) = True

                ' Item 2. When the level test passes, KMF slot 3 is raised.
                Case C_顧客 '---- 顧客コード
                    ' The controls are hidden before the level test. So if this method runs again
                    ' under a stricter terminal or staff level, nothing shown by an earlier run
                    ' stays visible. Every case below starts this way.
                    lbl顧客コード.Visible = False
                    txt顧客コード.Visible = False
                    ' This clears the KMF slot at intCnt, which is slot 2 and belongs to the 履歴
                    ' item. It does not clear slot 3, which this case raises below. The loop
                    ' reaches the 履歴 case later and sets slot 2 again there, so this write does
                    ' not decide slot 2's final value.
                    gobjKmf.mbln有効(intCnt) = False
                    ' In the same way, this clears screen entry 3, which belongs to the 登録日 item,
                    ' while the customer code's own screen entry is index 2. The 登録日 case runs
                    ' next and clears and sets entry 3 itself, so the value left here does not
                    ' last.
                    mbln有効(3) = False
                    ' A level of 0 or below keeps the item hidden whatever the terminal and staff
                    ' levels are, and both of its flags stay False. Otherwise the item is shown
                    ' when its level reaches either the terminal level or the staff level. For
                    ' example, item level 3 with terminal level 5 and staff level 2 is shown,
                    ' because 3 >= 2. Or evaluates both comparisons, which has no effect here
                    ' because neither has side effects.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        ' On the shown path the KMF slot at intCnt and the screen entry are
                        ' cleared once more. The screen entry is raised again a few lines further
                        ' down, but KMF slot 2 stays False here. So this case only ever raises KMF
                        ' slot 3.
                        gobjKmf.mbln有効(intCnt) = False
                        mbln有効(intCnt) = False
                        lbl顧客コード.Visible = True
                        txt顧客コード.Visible = True
                        ' The name is used without Trim here. Names loaded by sub各項目定義変換処理 were
                        ' already passed through Trim, so this caption and the trimmed captions
                        ' further down end up with the same text.
                        lbl顧客コード.Text = mudt項目Data(intCnt).mstrName
                        ' mintLine comes from the fourth comma field of the definition line. A
                        ' value of 120 puts both the label and the box at Top 120.
                        lbl顧客コード.Top = mudt項目Data(intCnt).mintLine
                        txt顧客コード.Top = mudt項目Data(intCnt).mintLine
                        ' Pos1 is the label's Left and Pos2 is the box's Left. Both share mintLine
                        ' as Top, so the label sits beside the box on one row.
                        lbl顧客コード.Left = mudt項目Data(intCnt).mintPos1
                        txt顧客コード.Left = mudt項目Data(intCnt).mintPos2
                        ' mintIndex is the ninth comma field. It sets the Tab order and also feeds
                        ' the Main marker just below. A negative value would make WinForms reject
                        ' the TabIndex and throw, and the Catch in subXml_画面定義_Read then handles
                        ' the error.
                        txt顧客コード.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' CBool turns a stored 0 into False and any other number into True. So
                        ' only a 0 in the setup makes Tab skip this box.
                        txt顧客コード.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' fnc新規登録処理 never tests KMF slot 3. It copies txt顧客コード into mlngCCD
                        ' whatever this flag holds, so raising it here does not change what that
                        ' save stores.
                        gobjKmf.mbln有効(3) = True 'KMF顧客コード
                        mbln有効(intCnt) = True
                        ' Say this box has tab index 4 and the marker is still 0. The marker
                        ' becomes 4, and a later shown Main item with index 2 leaves it at 4.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 3 raises KMF slot 80, the last slot of the array, and counts toward the
                ' Main marker.
                Case C_登録日 '---- 登録日
                    ' The registration date controls are hidden first. When the level test fails
                    ' they stay hidden, and KMF slot 80 stays False.
                    lbl登録日.Visible = False
                    txt登録日.Visible = False
                    ' fnc新規登録処理 neither tests KMF slot 80 nor reads txt登録日, so for a new record
                    ' this flag changes only what is visible.
                    gobjKmf.mbln有効(80) = False
                    mbln有効(intCnt) = False
                    ' mintLevel is the second comma field of the definition line. A level of -3
                    ' falls into this empty branch just as 0 does, so the item stays hidden even
                    ' when both the terminal and staff levels are below it.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        ' The label and box are shown only on this path. Any level of 1 or more
                        ' that reaches either the terminal or the staff level gets here.
                        lbl登録日.Visible = True
                        txt登録日.Visible = True
                        ' Trim removes padding from the stored name. Calling Trim on a name that
                        ' is Nothing throws NullReferenceException, so every item that reaches a
                        ' Trim call needs a name in its setup.
                        lbl登録日.Text = mudt項目Data(intCnt).mstrName.Trim()
                        ' Here the label sits 22 pixels above its box instead of beside it. A
                        ' mintLine of 300 puts the label at 278 and the box at 300. Items 4 and 5
                        ' use the same stacked layout.
                        lbl登録日.Top = mudt項目Data(intCnt).mintLine - 22
                        ' Only the box sits at mintLine. The label above it is offset by the 22
                        ' pixels set on the previous line.
                        txt登録日.Top = mudt項目Data(intCnt).mintLine
                        lbl登録日.Left = mudt項目Data(intCnt).mintPos1
                        ' mintPos2 is the sixth comma field. When Pos1 and Pos2 are equal, the
                        ' label sits straight above the left edge of the box.
                        txt登録日.Left = mudt項目Data(intCnt).mintPos2
                        ' Only the box receives the setup's tab index. The label is not given a
                        ' place in the Tab order.
                        txt登録日.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' mintTabStop is the tenth comma field. A 1 or a -1 in the file both give
                        ' True.
                        txt登録日.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 80 is raised only on this path. No other case in this method writes
                        ' it.
                        gobjKmf.mbln有効(80) = True
                        mbln有効(intCnt) = True
                        ' The marker keeps the largest tab index, not the item number. If the
                        ' shown Main items have tab indexes 5, 12 and 9, it ends at 12 whatever
                        ' order they are met in.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 4 raises KMF slot 48, counts toward the Main marker, and uses the same
                ' 22-pixel stacked layout as item 3.
                Case C_最終買上日 '---- 最終買上日
                    ' KMF slot 48 lets fnc新規登録処理 copy the last purchase date text, with its
                    ' slashes removed, into mintUDATE. While this item is hidden, that field keeps
                    ' what the clear at the start of the save left.
                    lbl最終買上日.Visible = False
                    txt最終買上日.Visible = False
                    ' This clear runs on every call, so a date box shown under an earlier, looser
                    ' level loses its save flag before the test below.
                    gobjKmf.mbln有効(48) = False
                    mbln有効(intCnt) = False
                    ' Take a level of 2 with terminal level 3 and staff level 4. It fails both
                    ' comparisons, so the date row stays hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl最終買上日.Visible = True
                        txt最終買上日.Visible = True
                        ' The caption is trimmed. For names read through sub各項目定義変換処理 this changes
                        ' nothing, because they were trimmed on load.
                        lbl最終買上日.Text = mudt項目Data(intCnt).mstrName.Trim()
                        ' With a mintLine of 150, the label goes to 128.
                        lbl最終買上日.Top = mudt項目Data(intCnt).mintLine - 22
                        txt最終買上日.Top = mudt項目Data(intCnt).mintLine
                        ' The label and the box can use different lefts here. With Pos1 40 and
                        ' Pos2 60 the label starts 20 pixels left of the box, above it.
                        lbl最終買上日.Left = mudt項目Data(intCnt).mintPos1
                        txt最終買上日.Left = mudt項目Data(intCnt).mintPos2
                        txt最終買上日.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' A tab stop of 0 still lets the box be clicked and typed in. Only Tab
                        ' skips over it.
                        txt最終買上日.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(48) = True
                        mbln有効(intCnt) = True
                        ' This uses the Main marker, so the last purchase date row counts as the
                        ' end of the Main section when its tab index is the largest there.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 5 raises KMF slot 53, counts toward the Main marker, and uses the stacked
                ' layout of items 3 and 4.
                Case C_削除日 '---- 削除日
                    ' The deletion date row is hidden first. Like the two date rows before it, it
                    ' uses the stacked layout with the label above the box.
                    lbl削除日.Visible = False
                    txt削除日.Visible = False
                    ' KMF slot 53 lets fnc新規登録処理 copy txt削除日. That save then sets mintDELDATE to
                    ' 0, so for a new record this flag leaves no deletion date behind.
                    gobjKmf.mbln有効(53) = False
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 9 and staff level 5 passes, because 5 >= 5
                    ' meets the staff comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl削除日.Visible = True
                        txt削除日.Visible = True
                        lbl削除日.Text = mudt項目Data(intCnt).mstrName.Trim()
                        ' A mintLine below 22 gives the label a negative Top. For example, 10 puts
                        ' it at -12, partly above the client area.
                        lbl削除日.Top = mudt項目Data(intCnt).mintLine - 22
                        txt削除日.Top = mudt項目Data(intCnt).mintLine
                        lbl削除日.Left = mudt項目Data(intCnt).mintPos1
                        ' With Pos2 150 and mintLine 200, the box's top-left corner lands at (150,
                        ' 200).
                        txt削除日.Left = mudt項目Data(intCnt).mintPos2
                        txt削除日.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt削除日.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 53 is raised only by this case, so nothing else can enable the
                        ' deletion date copy in the save.
                        gobjKmf.mbln有効(53) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 6 raises KMF slot 2 and counts toward the Main marker.
                Case C_履歴 '---- 履歴コード
                    ' KMF slot 2 lets fnc新規登録処理 read txt履歴コード with Val into mlngCD, so empty text
                    ' there saves 0. While this item is hidden, that field is left as the clear
                    ' made it.
                    lbl履歴コード.Visible = False
                    ' lbl履歴名前 is hidden together with the other two controls. This case never
                    ' gives it a caption; it only hides, shows and places it.
                    lbl履歴名前.Visible = False
                    ' mblnChk_Cancel is set before the level test, so it becomes True whenever
                    ' this case runs, even when the item stays hidden. Items 7, 8 and 62 to 69 do
                    ' the same, and nothing in this method sets it back to False.
                    mblnChk_Cancel = True
                    ' The code box is hidden after mblnChk_Cancel is set. The order does not
                    ' matter, because the two writes are independent.
                    txt履歴コード.Visible = False
                    ' This is the clear that decides slot 2. The customer code case also cleared
                    ' it earlier, but this case runs later and can raise it again.
                    gobjKmf.mbln有効(2) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 is the smallest that can show the row. It passes when the
                    ' terminal or staff level is 1 or below.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl履歴コード.Visible = True
                        txt履歴コード.Visible = True
                        ' The untrimmed name is used. Names from sub各項目定義変換処理 are already trimmed,
                        ' so the caption matches the trimmed cases.
                        lbl履歴コード.Text = mudt項目Data(intCnt).mstrName
                        lbl履歴コード.Top = mudt項目Data(intCnt).mintLine
                        txt履歴コード.Top = mudt項目Data(intCnt).mintLine
                        ' Pos1 sets only the label. The name label further down ignores Pos1 and
                        ' Pos3 and works from Pos2 plus 123 instead.
                        lbl履歴コード.Left = mudt項目Data(intCnt).mintPos1
                        txt履歴コード.Left = mudt項目Data(intCnt).mintPos2
                        txt履歴コード.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' With mintTabStop 0, Tab passes over the code box, yet its TabIndex above
                        ' still counts toward the Main marker.
                        txt履歴コード.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        '---- 履歴名前
                        lbl履歴名前.Visible = True
                        lbl履歴名前.Top = mudt項目Data(intCnt).mintLine
                        ' The name label shares the box's row and starts 123 pixels right of the
                        ' box's left edge. A Pos2 of 200 puts it at 323. The other name labels
                        ' take their Left from mintPos3 instead.
                        lbl履歴名前.Left = mudt項目Data(intCnt).mintPos2 + 123
                        ' This sets KMF slot 2 after the customer code case has already cleared
                        ' it. Because nothing later in the loop clears it, True is what the save
                        ' sees.
                        gobjKmf.mbln有効(2) = True
                        mbln有効(intCnt) = True
                        ' This case moves the Main marker, even though the name label on the same
                        ' row has no tab index of its own.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 7 raises KMF slot 4, counts toward the Main marker, and sets mblnChk_Cancel
                ' before its level test as item 6 does.
                Case C_顧客名 '---- 顧客名
                    ' KMF slot 4 gates mstrNM in fnc新規登録処理, which copies the trimmed text of
                    ' txt顧客名.
                    lbl顧客名.Visible = False
                    mblnChk_Cancel = True
                    txt顧客名.Visible = False
                    ' Clearing slot 4 first means that a hidden customer name leaves mstrNM as the
                    ' clear at the start of the save left it.
                    gobjKmf.mbln有効(4) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 2 passes the terminal comparison, so the
                    ' staff level is not needed.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl顧客名.Visible = True
                        txt顧客名.Visible = True
                        ' The caption is untrimmed. It is identical to a trimmed one whenever the
                        ' name came through sub各項目定義変換処理.
                        lbl顧客名.Text = mudt項目Data(intCnt).mstrName
                        ' As in most items, label and box share one Top and differ only in Left.
                        ' Compare the stacked layout of items 3 to 5.
                        lbl顧客名.Top = mudt項目Data(intCnt).mintLine
                        txt顧客名.Top = mudt項目Data(intCnt).mintLine
                        lbl顧客名.Left = mudt項目Data(intCnt).mintPos1
                        ' With Pos1 10 and Pos2 90, the name box starts 80 pixels right of its
                        ' label on the same row.
                        txt顧客名.Left = mudt項目Data(intCnt).mintPos2
                        txt顧客名.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt顧客名.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Raised only here, slot 4 is what lets the typed customer name reach the
                        ' record.
                        gobjKmf.mbln有効(4) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 8 raises KMF slot 5, counts toward the Main marker, and also sets
                ' mblnChk_Cancel before its level test.
                Case C_カナ '---- カナ名
                    ' KMF slot 5 gates mstrKANA. fnc新規登録処理 trims that text and passes it through
                    ' Fncバイトカット with 20 before storing it.
                    lblカナ名.Visible = False
                    mblnChk_Cancel = True
                    txtカナ名.Visible = False
                    ' The flag is cleared before the test, so a stricter level on a later call
                    ' keeps the kana out of the save.
                    gobjKmf.mbln有効(5) = False
                    mbln有効(intCnt) = False
                    ' A level of 4 against terminal level 6 and staff level 6 fails both
                    ' comparisons, so the kana row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblカナ名.Visible = True
                        txtカナ名.Visible = True
                        ' The caption is untrimmed, as in the name row above it.
                        lblカナ名.Text = mudt項目Data(intCnt).mstrName
                        lblカナ名.Top = mudt項目Data(intCnt).mintLine
                        txtカナ名.Top = mudt項目Data(intCnt).mintLine
                        lblカナ名.Left = mudt項目Data(intCnt).mintPos1
                        txtカナ名.Left = mudt項目Data(intCnt).mintPos2
                        ' The kana box takes its Tab position from the setup. It can come before
                        ' or after the name box, depending only on the two mintIndex values.
                        txtカナ名.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtカナ名.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 5 is raised only on the shown path, so a hidden kana box is never
                        ' read by the save.
                        gobjKmf.mbln有効(5) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 9 raises KMF slot 6 and counts toward the Main marker.
                Case C_電話番号 '---- 電話番号
                    ' KMF slot 6 gates mstrTEL. txt電話番号 also has a KeyPress handler in this class
                    ' that accepts only digits, hyphen and Backspace while typing.
                    lbl電話番号.Visible = False
                    txt電話番号.Visible = False
                    ' This clear makes the phone field save-disabled until the level test below
                    ' raises it again.
                    gobjKmf.mbln有効(6) = False
                    mbln有効(intCnt) = False
                    ' With terminal level 0 and staff level 0, any level of 1 or more passes. Only
                    ' a level of 0 or below hides the phone row.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl電話番号.Visible = True
                        txt電話番号.Visible = True
                        ' The untrimmed name becomes the caption. Names read by sub各項目定義変換処理 have
                        ' no surrounding spaces.
                        lbl電話番号.Text = mudt項目Data(intCnt).mstrName
                        lbl電話番号.Top = mudt項目Data(intCnt).mintLine
                        txt電話番号.Top = mudt項目Data(intCnt).mintLine
                        lbl電話番号.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 is the box's Left. A Pos2 of 110 puts the phone box at x 110.
                        txt電話番号.Left = mudt項目Data(intCnt).mintPos2
                        txt電話番号.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt電話番号.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 6 is raised only here, so the save copies the phone number only
                        ' when this row is shown.
                        gobjKmf.mbln有効(6) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 10 raises KMF slot 8. Unlike items 9 and 11 beside it, it counts toward the
                ' Etc marker, not the Main marker.
                Case C_FAX番号 '---- ＦＡＸ番号
                    ' KMF slot 8 gates mstrFAX. txtFAX番号 uses the same KeyPress filter as the
                    ' phone box, allowing digits, hyphen and Backspace.
                    lblFAX番号.Visible = False
                    txtFAX番号.Visible = False
                    ' Slot 8 belongs to FAX, while slot 7 belongs to 携帯番号 in the next case, so the
                    ' two must not be swapped when editing.
                    gobjKmf.mbln有効(8) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 2 and staff level 8 passes, because 2 >= 2
                    ' meets the terminal comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblFAX番号.Visible = True
                        txtFAX番号.Visible = True
                        ' The caption is set from the name without Trim, as for the phone row.
                        lblFAX番号.Text = mudt項目Data(intCnt).mstrName
                        lblFAX番号.Top = mudt項目Data(intCnt).mintLine
                        txtFAX番号.Top = mudt項目Data(intCnt).mintLine
                        lblFAX番号.Left = mudt項目Data(intCnt).mintPos1
                        txtFAX番号.Left = mudt項目Data(intCnt).mintPos2
                        ' The FAX box's tab index goes to the Etc marker below, not to Main.
                        txtFAX番号.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtFAX番号.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(8) = True
                        mbln有効(intCnt) = True
                        ' With a FAX tab index of 30, the Etc marker rises to 30 while the Main
                        ' marker stays where the phone row left it.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 11 raises KMF slot 7, so items 10 and 11 use slots 8 and 7, in reverse of
                ' item order. It counts toward the Main marker.
                Case C_携帯番号 '---- ＰＨＳ番号
                    ' KMF slot 7 gates mstrKEITAI, which fnc新規登録処理 takes trimmed from txt携帯番号.
                    ' That box also has the digit, hyphen and Backspace KeyPress filter.
                    lbl携帯番号.Visible = False
                    txt携帯番号.Visible = False
                    ' Clearing slot 7 before the test keeps a hidden mobile number out of the
                    ' save.
                    gobjKmf.mbln有効(7) = False
                    mbln有効(intCnt) = False
                    ' A level of 6 with terminal level 7 and staff level 6 passes on the staff
                    ' comparison alone.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl携帯番号.Visible = True
                        txt携帯番号.Visible = True
                        ' The caption is untrimmed, like the other contact rows.
                        lbl携帯番号.Text = mudt項目Data(intCnt).mstrName
                        lbl携帯番号.Top = mudt項目Data(intCnt).mintLine
                        txt携帯番号.Top = mudt項目Data(intCnt).mintLine
                        lbl携帯番号.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 of 300 with Pos1 of 220 gives an 80-pixel gap between the label's
                        ' left edge and the box's left edge.
                        txt携帯番号.Left = mudt項目Data(intCnt).mintPos2
                        txt携帯番号.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt携帯番号.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Raised only here, slot 7 is the sole switch for copying the mobile
                        ' number.
                        gobjKmf.mbln有効(7) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 12 raises KMF slot 9 and counts toward the Etc marker. Its label text is
                ' not taken from the setup, so the label keeps whatever text it already has.
                Case C_メール '---- Ｅ－Ｍａｉｌ
                    ' Only visibility, position, tab settings and flags are set in this case. The
                    ' mail label's caption comes from the designer.
                    lblメールアドレス.Visible = False
                    txtメールアドレス.Visible = False
                    ' KMF slot 9 gates mstrMAIL, copied trimmed from txtメールアドレス.
                    gobjKmf.mbln有効(9) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 5 and staff level 3 fails both comparisons,
                    ' so the mail row stays hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblメールアドレス.Visible = True
                        txtメールアドレス.Visible = True
                        ' With mintLine 260 and Pos1 12, the label moves to (12, 260) while
                        ' keeping its designer caption.
                        lblメールアドレス.Top = mudt項目Data(intCnt).mintLine
                        txtメールアドレス.Top = mudt項目Data(intCnt).mintLine
                        lblメールアドレス.Left = mudt項目Data(intCnt).mintPos1
                        txtメールアドレス.Left = mudt項目Data(intCnt).mintPos2
                        txtメールアドレス.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtメールアドレス.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 9 is raised only on this path, so a hidden mail box is not saved.
                        gobjKmf.mbln有効(9) = True
                        mbln有効(intCnt) = True
                        ' The mail box counts toward Etc. A tab index of 33 lifts that marker to
                        ' 33 if it was lower.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 13 raises KMF slot 10 and counts toward the Etc marker. Like item 12, its
                ' label text is not taken from the setup.
                Case C_メール1 '---- Ｅ－Ｍａｉｌ１
                    ' As with the first mail row, the caption is left as designed and only the
                    ' layout comes from the definition.
                    lblメールアドレス１.Visible = False
                    txtメールアドレス１.Visible = False
                    ' KMF slot 10 gates mstrMAIL1, copied trimmed from txtメールアドレス１.
                    gobjKmf.mbln有効(10) = False
                    mbln有効(intCnt) = False
                    ' A level of 7 with terminal level 7 and staff level 1 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblメールアドレス１.Visible = True
                        txtメールアドレス１.Visible = True
                        lblメールアドレス１.Top = mudt項目Data(intCnt).mintLine
                        txtメールアドレス１.Top = mudt項目Data(intCnt).mintLine
                        ' Pos1 moves the second mail label horizontally only. Its Top comes from
                        ' mintLine on the line above.
                        lblメールアドレス１.Left = mudt項目Data(intCnt).mintPos1
                        txtメールアドレス１.Left = mudt項目Data(intCnt).mintPos2
                        txtメールアドレス１.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtメールアドレス１.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 10 is raised only here, independently of slot 9, so either mail
                        ' address can be saved without the other.
                        gobjKmf.mbln有効(10) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If


                ' Item 14 raises KMF slot 11 and counts toward the Main marker.
                Case C_郵便番号 '---- 郵便番号
                    ' The postal code row uses the side-by-side layout, with label and box on the
                    ' same Top.
                    lbl郵便番号.Visible = False
                    txt郵便番号.Visible = False
                    ' KMF slot 11 gates mstrZIPCD, copied trimmed from txt郵便番号.
                    gobjKmf.mbln有効(11) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 1 and staff level 3 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl郵便番号.Visible = True
                        txt郵便番号.Visible = True
                        lbl郵便番号.Text = mudt項目Data(intCnt).mstrName
                        lbl郵便番号.Top = mudt項目Data(intCnt).mintLine
                        txt郵便番号.Top = mudt項目Data(intCnt).mintLine
                        ' Pos1 of 15 and Pos2 of 95 place the label at x 15 and the box at x 95 on
                        ' the same row.
                        lbl郵便番号.Left = mudt項目Data(intCnt).mintPos1
                        txt郵便番号.Left = mudt項目Data(intCnt).mintPos2
                        txt郵便番号.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt郵便番号.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 11 is raised only here, so the save copies the postal code only
                        ' when this row is shown.
                        gobjKmf.mbln有効(11) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 15 raises KMF slot 12 and counts toward the Main marker.
                Case C_住所1 '---- 住所１
                    ' The three address rows are laid out independently. Each takes its own
                    ' mintLine, so they need not be stacked in order.
                    lbl住所１.Visible = False
                    txt住所１.Visible = False
                    ' KMF slots 12, 13 and 14 gate mstrADDR1, mstrADDR2 and mstrADDR3 in that
                    ' order. This row owns slot 12.
                    gobjKmf.mbln有効(12) = False
                    mbln有効(intCnt) = False
                    ' A level of 8 with terminal level 9 and staff level 9 fails, so the first
                    ' address line is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl住所１.Visible = True
                        txt住所１.Visible = True
                        lbl住所１.Text = mudt項目Data(intCnt).mstrName
                        lbl住所１.Top = mudt項目Data(intCnt).mintLine
                        txt住所１.Top = mudt項目Data(intCnt).mintLine
                        lbl住所１.Left = mudt項目Data(intCnt).mintPos1
                        ' The box's Left is Pos2. With Pos2 90 the first address box starts at x
                        ' 90.
                        txt住所１.Left = mudt項目Data(intCnt).mintPos2
                        txt住所１.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt住所１.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(12) = True
                        mbln有効(intCnt) = True
                        ' Each address row feeds the Main marker separately. With tab indexes 14,
                        ' 15 and 16, it ends at 16.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 16 raises KMF slot 13 and counts toward the Main marker.
                Case C_住所2 '---- 住所２
                    ' The second address row is hidden first, in the same way as the first.
                    lbl住所２.Visible = False
                    txt住所２.Visible = False
                    ' Slot 13 gates mstrADDR2 only. If only the first address row is shown, the
                    ' save copies only mstrADDR1.
                    gobjKmf.mbln有効(13) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 4 and staff level 3 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl住所２.Visible = True
                        txt住所２.Visible = True
                        lbl住所２.Text = mudt項目Data(intCnt).mstrName
                        lbl住所２.Top = mudt項目Data(intCnt).mintLine
                        txt住所２.Top = mudt項目Data(intCnt).mintLine
                        lbl住所２.Left = mudt項目Data(intCnt).mintPos1
                        txt住所２.Left = mudt項目Data(intCnt).mintPos2
                        ' The second address box takes its own tab index, so Tab order between
                        ' address lines follows the file, not the slot numbers.
                        txt住所２.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt住所２.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(13) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 17 raises KMF slot 14 and counts toward the Main marker.
                Case C_住所3 '---- 住所３
                    ' The third address row follows the same steps as the two before it.
                    lbl住所３.Visible = False
                    txt住所３.Visible = False
                    ' Slot 14 gates mstrADDR3, copied trimmed from txt住所３.
                    gobjKmf.mbln有効(14) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 1 and staff level 1 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl住所３.Visible = True
                        txt住所３.Visible = True
                        lbl住所３.Text = mudt項目Data(intCnt).mstrName
                        lbl住所３.Top = mudt項目Data(intCnt).mintLine
                        txt住所３.Top = mudt項目Data(intCnt).mintLine
                        lbl住所３.Left = mudt項目Data(intCnt).mintPos1
                        txt住所３.Left = mudt項目Data(intCnt).mintPos2
                        ' A tab index equal to another box's tab index is accepted here; nothing
                        ' in this method checks that tab indexes are unique.
                        txt住所３.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt住所３.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(14) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 18 raises KMF slot 15 and counts toward the Etc marker. It has three
                ' controls on one row: the label at Pos1, the box at Pos2 and lbl親番号名 at Pos3.
                Case C_親番号 '---- 親番号
                    ' The parent number row has a third control, lbl親番号名, which is hidden and
                    ' shown with the label and box.
                    lbl親番号.Visible = False
                    txt親番号.Visible = False
                    ' This case gives lbl親番号名 no caption; only its visibility and position are
                    ' set.
                    lbl親番号名.Visible = False
                    ' KMF slot 15 gates mlngOYACD, which fnc新規登録処理 reads with Val. An empty parent
                    ' number box therefore saves 0 rather than raising an error.
                    gobjKmf.mbln有効(15) = False
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 3 and staff level 6 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl親番号.Visible = True
                        txt親番号.Visible = True
                        '*******コメントコントロール追加
                        lbl親番号名.Visible = True
                        ' The untrimmed name becomes the caption of lbl親番号 only. The third label
                        ' keeps its own text.
                        lbl親番号.Text = mudt項目Data(intCnt).mstrName
                        lbl親番号.Top = mudt項目Data(intCnt).mintLine
                        txt親番号.Top = mudt項目Data(intCnt).mintLine
                        lbl親番号名.Top = mudt項目Data(intCnt).mintLine
                        lbl親番号.Left = mudt項目Data(intCnt).mintPos1
                        txt親番号.Left = mudt項目Data(intCnt).mintPos2
                        ' With Pos1 10, Pos2 90 and Pos3 170, the label, box and name label line
                        ' up left to right at those x positions on mintLine.
                        lbl親番号名.Left = mudt項目Data(intCnt).mintPos3
                        txt親番号.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt親番号.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(15) = True
                        mbln有効(intCnt) = True
                        ' The parent number row counts toward Etc. A tab index of 28 lifts that
                        ' marker to 28 if it was lower.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 19 raises KMF slot 16 and counts toward the Main marker. lbl加入店名 is hidden
                ' and shown together with the box and placed at Pos3 on the same row.
                Case C_加入店  '-- 加入店
                    ' The member store row, like the parent number row, has a name label that
                    ' follows the box.
                    lbl加入店.Visible = False
                    txt加入店.Visible = False
                    ' lbl加入店名 is hidden here and shown only on the shown path below. This case
                    ' never gives it a caption.
                    lbl加入店名.Visible = False
                    ' KMF slot 16 gates mintTENPO, which fnc新規登録処理 reads with Val from txt加入店, so
                    ' text such as 12a saves 12.
                    gobjKmf.mbln有効(16) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 5 and staff level 5 fails both comparisons,
                    ' so the row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl加入店.Visible = True
                        txt加入店.Visible = True
                        lbl加入店名.Visible = True
                        lbl加入店.Text = mudt項目Data(intCnt).mstrName
                        lbl加入店.Top = mudt項目Data(intCnt).mintLine
                        txt加入店.Top = mudt項目Data(intCnt).mintLine
                        lbl加入店名.Top = mudt項目Data(intCnt).mintLine
                        lbl加入店.Left = mudt項目Data(intCnt).mintPos1
                        txt加入店.Left = mudt項目Data(intCnt).mintPos2
                        ' Pos3 of 200 puts the store name label at x 200 on the row's mintLine.
                        lbl加入店名.Left = mudt項目Data(intCnt).mintPos3
                        txt加入店.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt加入店.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 16 is raised only on this path, so the save reads the store code
                        ' only while this row is shown.
                        gobjKmf.mbln有効(16) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 20 raises KMF slot 17 and counts toward the Etc marker. lbl担当者名 follows the
                ' box at Pos3 and is hidden and shown with it.
                Case C_担当者 '---- 担当者
                    ' The staff row has three controls: label, box and lbl担当者名 at Pos3.
                    lbl担当者.Visible = False
                    txt担当者.Visible = False
                    ' lbl担当者名 is hidden before the test and shown only with the box, so it never
                    ' appears alone.
                    lbl担当者名.Visible = False

                    ' KMF slot 17 gates mintTANTO, read with Val from txt担当者. This field is
                    ' separate from the mlngTANTO default set in fnc新規登録処理.
                    gobjKmf.mbln有効(17) = False
                    mbln有効(intCnt) = False
                    ' A level of 9 with terminal level 10 and staff level 9 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl担当者.Visible = True
                        txt担当者.Visible = True
                        lbl担当者名.Visible = True
                        lbl担当者.Text = mudt項目Data(intCnt).mstrName
                        lbl担当者.Top = mudt項目Data(intCnt).mintLine
                        txt担当者.Top = mudt項目Data(intCnt).mintLine
                        lbl担当者名.Top = mudt項目Data(intCnt).mintLine
                        lbl担当者.Left = mudt項目Data(intCnt).mintPos1
                        txt担当者.Left = mudt項目Data(intCnt).mintPos2
                        ' With Pos2 80 and Pos3 140, the name label starts 60 pixels right of the
                        ' staff box's left edge.
                        lbl担当者名.Left = mudt項目Data(intCnt).mintPos3
                        txt担当者.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt担当者.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(17) = True
                        mbln有効(intCnt) = True
                        ' The staff row counts toward Etc, not Main, even though the store row
                        ' before it counts toward Main.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 21 raises KMF slot 19 and counts toward the Main marker.
                Case C_入会日 '---- 入会日
                    ' The join date row uses the side-by-side layout, unlike the stacked date rows
                    ' near the top.
                    lbl入会日.Visible = False
                    txt入会日.Visible = False
                    ' KMF slot 19 gates mintNYUKAI. When it is raised, fnc新規登録処理 converts the 入会日
                    ' text without Val; while it is hidden, that text is never read.
                    gobjKmf.mbln有効(19) = False
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 4 and staff level 8 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl入会日.Visible = True
                        txt入会日.Visible = True
                        lbl入会日.Text = mudt項目Data(intCnt).mstrName
                        lbl入会日.Top = mudt項目Data(intCnt).mintLine
                        txt入会日.Top = mudt項目Data(intCnt).mintLine
                        lbl入会日.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 of 130 places the join date box at x 130 on mintLine.
                        txt入会日.Left = mudt項目Data(intCnt).mintPos2
                        txt入会日.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt入会日.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Items 21 to 23 update the marker before raising their flags. Nothing in
                        ' between reads either, so this order has no effect.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                        ' Slot 19 is raised only here. Slot 18, next to it, belongs to the
                        ' referrer row.
                        gobjKmf.mbln有効(19) = True
                        mbln有効(intCnt) = True
                    End If

                ' Item 22 raises KMF slot 18 and counts toward the Etc marker. So items 21 and 22
                ' use slots 19 and 18, in reverse of item order. lbl紹介者名 sits at Pos3.
                Case C_紹介者 '---- 紹介者
                    ' The referrer row has a name label that follows the box, like the parent
                    ' number and staff rows.
                    lbl紹介者.Visible = False
                    txt紹介者.Visible = False
                    ' lbl紹介者名 gets no caption in this case, only visibility and position.
                    lbl紹介者名.Visible = False
                    ' KMF slot 18 gates mlngSYOKAISYA, read with Val from txt紹介者, so empty text
                    ' saves 0.
                    gobjKmf.mbln有効(18) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 2 and staff level 2 fails both comparisons,
                    ' so the referrer row stays hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl紹介者.Visible = True
                        txt紹介者.Visible = True
                        lbl紹介者名.Visible = True
                        lbl紹介者.Text = mudt項目Data(intCnt).mstrName
                        lbl紹介者.Top = mudt項目Data(intCnt).mintLine
                        txt紹介者.Top = mudt項目Data(intCnt).mintLine
                        lbl紹介者名.Top = mudt項目Data(intCnt).mintLine
                        lbl紹介者.Left = mudt項目Data(intCnt).mintPos1
                        txt紹介者.Left = mudt項目Data(intCnt).mintPos2
                        ' With Pos3 250, the referrer name label sits at x 250 on mintLine.
                        lbl紹介者名.Left = mudt項目Data(intCnt).mintPos3
                        txt紹介者.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt紹介者.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                        ' Slot 18 is raised only on this path, after the Etc marker has already
                        ' been updated.
                        gobjKmf.mbln有効(18) = True
                        mbln有効(intCnt) = True
                    End If

                ' Item 23 is a single check box that carries its own caption, so only Pos1 is used
                ' for its Left. It raises KMF slot 32 and counts toward the Main marker.
                Case C_買上集計 '---- 買上履歴集計
                    ' This check box is the whole item, so hiding it hides the purchase history
                    ' option entirely.
                    chk買上履歴集計.Visible = False
                    ' KMF slot 32 gates mintMEIFLG. fnc新規登録処理 stores 1 when this box is checked
                    ' and 0 when it is not.
                    gobjKmf.mbln有効(32) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 3 and staff level 0 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        chk買上履歴集計.Visible = True
                        ' The caption comes straight from the definition name, because no separate
                        ' label exists for this item.
                        chk買上履歴集計.Text = mudt項目Data(intCnt).mstrName.Trim()
                        chk買上履歴集計.Top = mudt項目Data(intCnt).mintLine
                        ' This case uses only Pos1. mintPos2 and mintPos3 are not read here.
                        chk買上履歴集計.Left = mudt項目Data(intCnt).mintPos1
                        chk買上履歴集計.TabIndex = mudt項目Data(intCnt).mintIndex
                        chk買上履歴集計.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                        ' Slot 32 is raised only here. While it stays False, the box's Checked
                        ' state does not reach the save.
                        gobjKmf.mbln有効(32) = True
                        mbln有効(intCnt) = True
                    End If

                ' Item 24 raises KMF slot 33 and counts toward the Main marker. lblDMコメント is
                ' hidden and shown with the box and sits at Pos3.
                Case C_DM送付 '---- ＤＭ
                    ' The DM row has a comment label, lblDMコメント, which is hidden and shown with
                    ' the box.
                    lblDM.Visible = False
                    txtDM.Visible = False
                    ' lblDMコメント keeps its designer text; this case sets no caption for it.
                    lblDMコメント.Visible = False
                    ' KMF slot 33 gates mintDMFLG, read with Val from txtDM, so text such as 1x
                    ' saves 1.
                    gobjKmf.mbln有効(33) = False
                    mbln有効(intCnt) = False
                    ' A level of 6 with terminal level 2 and staff level 9 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblDM.Visible = True
                        txtDM.Visible = True
                        lblDMコメント.Visible = True
                        ' The caption is trimmed. This has no effect on names loaded through
                        ' sub各項目定義変換処理.
                        lblDM.Text = mudt項目Data(intCnt).mstrName.Trim() '--- DM guidance!!
                        lblDM.Top = mudt項目Data(intCnt).mintLine
                        txtDM.Top = mudt項目Data(intCnt).mintLine
                        lblDMコメント.Top = mudt項目Data(intCnt).mintLine
                        lblDM.Left = mudt項目Data(intCnt).mintPos1
                        txtDM.Left = mudt項目Data(intCnt).mintPos2
                        ' With Pos2 70 and Pos3 110, the DM comment starts 40 pixels right of the
                        ' box's left edge.
                        lblDMコメント.Left = mudt項目Data(intCnt).mintPos3
                        txtDM.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtDM.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 33 is raised only here, so a hidden DM box is not read by the save.
                        gobjKmf.mbln有効(33) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 25 is a check box with its own caption, placed at Pos1. It raises KMF slot
                ' 34 and counts toward the Main marker.
                Case C_メール送付 '---- メール送付
                    ' The mail send check box is a single control, placed only by mintLine and
                    ' Pos1.
                    chkメール送付.Visible = False
                    ' KMF slot 34 gates mintMAILFLG, stored as 1 when checked and 0 when not.
                    gobjKmf.mbln有効(34) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 3 and staff level 2 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        chkメール送付.Visible = True
                        chkメール送付.Text = mudt項目Data(intCnt).mstrName.Trim()
                        chkメール送付.Top = mudt項目Data(intCnt).mintLine
                        ' Pos1 of 300 places this check box's left edge at x 300.
                        chkメール送付.Left = mudt項目Data(intCnt).mintPos1
                        chkメール送付.TabIndex = mudt項目Data(intCnt).mintIndex
                        chkメール送付.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 34 is raised only here, so the save ignores the box's state while
                        ' this item is hidden.
                        gobjKmf.mbln有効(34) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If
                ' Item 26 raises no KMF slot and updates no section marker. It also sets no tab
                ' index or tab stop, so the box keeps the Tab settings it already has. Only its
                ' visibility, caption, position and screen flag are set here.
                Case C_顧客名属性 '---- 顧客名属性
                    ' This case writes no KMF slot, and fnc新規登録処理 reads nothing from txt顧客名属性.
                    ' Showing or hiding this row therefore changes only the screen.
                    lbl顧客名属性.Visible = False
                    txt顧客名属性.Visible = False
                    'ｺﾝﾄﾛｰｰﾙの有無で判定をするため、「無効」ではなく「削除」に初期化する
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 4 and staff level 7 passes, and the row
                    ' appears even though it has no save flag.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl顧客名属性.Visible = True
                        txt顧客名属性.Visible = True
                        ' This caption is the only text set on the row. The box's content is left
                        ' as it was.
                        lbl顧客名属性.Text = mudt項目Data(intCnt).mstrName
                        lbl顧客名属性.Top = mudt項目Data(intCnt).mintLine
                        txt顧客名属性.Top = mudt項目Data(intCnt).mintLine
                        lbl顧客名属性.Left = mudt項目Data(intCnt).mintPos1
                        ' Without a TabIndex from the setup, the box keeps its existing place in
                        ' the Tab order. This item's mintIndex is not read anywhere in this case.
                        txt顧客名属性.Left = mudt項目Data(intCnt).mintPos2
                        ' The screen entry at the item's own index is the only record that this
                        ' row is visible.
                        mbln有効(intCnt) = True
                    End If

                ' Item 27 raises KMF slot 22 and counts toward the Main marker.
                Case C_生年月日 '---- 生年月日
                    ' The birth date row uses the side-by-side layout.
                    lbl生年月日.Visible = False
                    txt生年月日.Visible = False
                    ' KMF slot 22 gates mintTYMD, which fnc新規登録処理 fills from txt生年月日 with its
                    ' slashes removed.
                    gobjKmf.mbln有効(22) = False
                    mbln有効(intCnt) = False
                    ' A level of 8 with terminal level 8 and staff level 9 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl生年月日.Visible = True
                        txt生年月日.Visible = True
                        lbl生年月日.Text = mudt項目Data(intCnt).mstrName
                        lbl生年月日.Top = mudt項目Data(intCnt).mintLine
                        txt生年月日.Top = mudt項目Data(intCnt).mintLine
                        lbl生年月日.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 of 140 puts the birth date box at x 140.
                        txt生年月日.Left = mudt項目Data(intCnt).mintPos2
                        txt生年月日.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt生年月日.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 22 is raised only here, so the birth date text is read only while
                        ' this row is shown.
                        gobjKmf.mbln有効(22) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 28 raises KMF slot 20 and counts toward the Main marker. lbl性別コメント sits at
                ' Pos3 on the same row.
                Case C_性別 '---- 性別
                    ' The sex row has a comment label, lbl性別コメント, that appears only together with
                    ' the box.
                    lbl性別.Visible = False
                    txt性別.Visible = False
                    ' lbl性別コメント gets no caption in this case.
                    lbl性別コメント.Visible = False
                    ' KMF slot 20 gates mintSEX, read with Val from txt性別, so empty text saves 0.
                    gobjKmf.mbln有効(20) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 3 and staff level 4 fails both comparisons,
                    ' so the sex row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl性別.Visible = True
                        txt性別.Visible = True
                        lbl性別コメント.Visible = True
                        lbl性別.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl性別.Top = mudt項目Data(intCnt).mintLine
                        txt性別.Top = mudt項目Data(intCnt).mintLine
                        lbl性別コメント.Top = mudt項目Data(intCnt).mintLine
                        lbl性別.Left = mudt項目Data(intCnt).mintPos1
                        txt性別.Left = mudt項目Data(intCnt).mintPos2
                        ' Pos3 of 180 puts the sex comment at x 180 on the same row.
                        lbl性別コメント.Left = mudt項目Data(intCnt).mintPos3
                        txt性別.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt性別.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(20) = True
                        mbln有効(intCnt) = True
                        ' This row counts toward Main, while the marriage row that follows starts
                        ' the Attr section.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 29 raises KMF slot 21. It is the first item counted toward the Attr marker.
                Case C_結婚 '---- 結婚
                    ' The marriage row has three controls and the same layout as the sex row.
                    lbl結婚.Visible = False
                    txt結婚.Visible = False
                    ' lbl結婚コメント keeps its designer text; only its visibility and position change.
                    lbl結婚コメント.Visible = False
                    ' KMF slot 21 gates mintMARR, read with Val from txt結婚.
                    gobjKmf.mbln有効(21) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 1 and staff level 5 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl結婚.Visible = True
                        txt結婚.Visible = True
                        lbl結婚コメント.Visible = True
                        lbl結婚.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl結婚.Top = mudt項目Data(intCnt).mintLine
                        txt結婚.Top = mudt項目Data(intCnt).mintLine
                        lbl結婚コメント.Top = mudt項目Data(intCnt).mintLine
                        lbl結婚.Left = mudt項目Data(intCnt).mintPos1
                        txt結婚.Left = mudt項目Data(intCnt).mintPos2
                        ' With Pos1 20, Pos2 100 and Pos3 160, the three controls sit left to
                        ' right at those x values.
                        lbl結婚コメント.Left = mudt項目Data(intCnt).mintPos3
                        txt結婚.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt結婚.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(21) = True
                        mbln有効(intCnt) = True
                        ' An Attr tab index of 40 raises only mintLastFieldOfAttr. The Main and
                        ' Etc markers keep their values.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 30 raises KMF slot 23 and counts toward the Attr marker.
                Case C_職業 '---- 職業
                    ' The occupation row hides lbl職業名 here as well, and the shown path below never
                    ' makes it visible.
                    lbl職業.Visible = False
                    txt職業.Visible = False
                    ' This hide is repeated on the shown path, so the occupation name label ends
                    ' hidden after every call.
                    lbl職業名.Visible = False
                    ' KMF slot 23 gates mintSYKGYO, read with Val from txt職業.
                    gobjKmf.mbln有効(23) = False
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 6 and staff level 5 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl職業.Visible = True
                        txt職業.Visible = True
                        ' Unlike the other Pos3 labels, lbl職業名 is set Visible = False even on the
                        ' shown path. It is still moved to Pos3 below, but stays hidden after this
                        ' method.
                        lbl職業名.Visible = False
                        lbl職業.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl職業.Top = mudt項目Data(intCnt).mintLine
                        txt職業.Top = mudt項目Data(intCnt).mintLine
                        lbl職業名.Top = mudt項目Data(intCnt).mintLine
                        lbl職業.Left = mudt項目Data(intCnt).mintPos1
                        txt職業.Left = mudt項目Data(intCnt).mintPos2
                        ' The hidden occupation name label is positioned anyway, so only its
                        ' Visible setting stands between it and the screen.
                        lbl職業名.Left = mudt項目Data(intCnt).mintPos3
                        txt職業.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt職業.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(23) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 31 raises KMF slot 24 and counts toward the Attr marker. lbl地区名 sits at
                ' Pos3.
                Case C_地区 '---- 地区
                    ' The district row has a name label at Pos3, shown with the box.
                    lbl地区.Visible = False
                    txt地区.Visible = False
                    ' lbl地区名 is hidden before the test, so it never stays on screen after the row
                    ' is refused.
                    lbl地区名.Visible = False
                    ' KMF slot 24 gates mintCHIKU. fnc新規登録処理 fills it from the trimmed 地区 text by
                    ' implicit conversion rather than Val.
                    gobjKmf.mbln有効(24) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 2 and staff level 2 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl地区.Visible = True
                        txt地区.Visible = True
                        lbl地区名.Visible = True
                        lbl地区.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl地区.Top = mudt項目Data(intCnt).mintLine
                        txt地区.Top = mudt項目Data(intCnt).mintLine
                        lbl地区名.Top = mudt項目Data(intCnt).mintLine
                        lbl地区.Left = mudt項目Data(intCnt).mintPos1
                        txt地区.Left = mudt項目Data(intCnt).mintPos2
                        ' Pos3 of 210 places lbl地区名 at x 210 on mintLine.
                        lbl地区名.Left = mudt項目Data(intCnt).mintPos3
                        txt地区.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt地区.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(24) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 32 raises KMF slot 25 and counts toward the Attr marker.
                Case C_ランク '---- ランク
                    ' The rank row has only a label and a box.
                    lblランク.Visible = False
                    txtランク.Visible = False
                    ' KMF slot 25 gates mintRANK, filled from the trimmed txtランク text by implicit
                    ' conversion.
                    gobjKmf.mbln有効(25) = False
                    mbln有効(intCnt) = False
                    ' A level of 7 with terminal level 9 and staff level 8 fails both comparisons,
                    ' so the rank row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblランク.Visible = True
                        txtランク.Visible = True
                        lblランク.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblランク.Top = mudt項目Data(intCnt).mintLine
                        txtランク.Top = mudt項目Data(intCnt).mintLine
                        lblランク.Left = mudt項目Data(intCnt).mintPos1
                        txtランク.Left = mudt項目Data(intCnt).mintPos2
                        txtランク.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' A tab stop of 0 keeps the rank box out of Tab traversal while its tab
                        ' index still moves the Attr marker.
                        txtランク.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(25) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Items 33 to 38 share one shape. They raise KMF slots 26 to 31 in item order and
                ' count toward the Attr marker, each with its name label at Pos3.
                Case C_自由1 '---- 自由１
                    ' The first free field has a name label at Pos3, like the other five free
                    ' fields.
                    lbl自由１.Visible = False
                    txt自由１.Visible = False
                    ' lbl自由名１ has no caption from the setup; only its visibility and position
                    ' change.
                    lbl自由名１.Visible = False
                    ' KMF slots 26 to 31 gate mintSKUBN1 to mintSKUBN6, each read with Val from
                    ' the matching free field. This row owns slot 26.
                    gobjKmf.mbln有効(26) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 0 and staff level 4 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl自由１.Visible = True
                        txt自由１.Visible = True
                        lbl自由名１.Visible = True
                        lbl自由１.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl自由１.Top = mudt項目Data(intCnt).mintLine
                        txt自由１.Top = mudt項目Data(intCnt).mintLine
                        lbl自由名１.Top = mudt項目Data(intCnt).mintLine
                        lbl自由１.Left = mudt項目Data(intCnt).mintPos1
                        txt自由１.Left = mudt項目Data(intCnt).mintPos2
                        ' With Pos2 95 and Pos3 150, the free field name label starts 55 pixels
                        ' right of the box's left edge.
                        lbl自由名１.Left = mudt項目Data(intCnt).mintPos3
                        txt自由１.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt自由１.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(26) = True
                        mbln有効(intCnt) = True
                        ' If the six free fields are shown with tab indexes 41 to 46, the Attr
                        ' marker ends at 46 whatever order the loop meets them in.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 34 raises KMF slot 27.
                Case C_自由2 '---- 自由２
                    lbl自由２.Visible = False
                    txt自由２.Visible = False
                    lbl自由名２.Visible = False
                    ' Slot 27 gates mintSKUBN2, read with Val from txt自由２.
                    gobjKmf.mbln有効(27) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 4 and staff level 4 fails both comparisons,
                    ' so this free field is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl自由２.Visible = True
                        txt自由２.Visible = True
                        lbl自由名２.Visible = True
                        lbl自由２.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl自由２.Top = mudt項目Data(intCnt).mintLine
                        txt自由２.Top = mudt項目Data(intCnt).mintLine
                        lbl自由名２.Top = mudt項目Data(intCnt).mintLine
                        lbl自由２.Left = mudt項目Data(intCnt).mintPos1
                        txt自由２.Left = mudt項目Data(intCnt).mintPos2
                        lbl自由名２.Left = mudt項目Data(intCnt).mintPos3
                        txt自由２.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt自由２.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(27) = True
                        mbln有効(intCnt) = True
                        ' The second free field counts toward Attr like the first.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 35 raises KMF slot 28.
                Case C_自由3 '---- 自由３
                    lbl自由３.Visible = False
                    txt自由３.Visible = False
                    lbl自由名３.Visible = False
                    ' Slot 28 gates mintSKUBN3, read with Val from txt自由３.
                    gobjKmf.mbln有効(28) = False
                    mbln有効(intCnt) = False
                    ' A level of 6 with terminal level 6 and staff level 7 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl自由３.Visible = True
                        txt自由３.Visible = True
                        lbl自由名３.Visible = True
                        lbl自由３.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl自由３.Top = mudt項目Data(intCnt).mintLine
                        txt自由３.Top = mudt項目Data(intCnt).mintLine
                        lbl自由名３.Top = mudt項目Data(intCnt).mintLine
                        lbl自由３.Left = mudt項目Data(intCnt).mintPos1
                        txt自由３.Left = mudt項目Data(intCnt).mintPos2
                        lbl自由名３.Left = mudt項目Data(intCnt).mintPos3
                        txt自由３.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt自由３.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Raised only here, slot 28 lets the third free field reach the save.
                        gobjKmf.mbln有効(28) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 36 raises KMF slot 29.
                Case C_自由4 '---- 自由４
                    lbl自由４.Visible = False
                    txt自由４.Visible = False
                    lbl自由名４.Visible = False
                    ' Slot 29 gates mintSKUBN4, read with Val from txt自由４.
                    gobjKmf.mbln有効(29) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 3 and staff level 1 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl自由４.Visible = True
                        txt自由４.Visible = True
                        lbl自由名４.Visible = True
                        lbl自由４.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl自由４.Top = mudt項目Data(intCnt).mintLine
                        txt自由４.Top = mudt項目Data(intCnt).mintLine
                        lbl自由名４.Top = mudt項目Data(intCnt).mintLine
                        lbl自由４.Left = mudt項目Data(intCnt).mintPos1
                        txt自由４.Left = mudt項目Data(intCnt).mintPos2
                        lbl自由名４.Left = mudt項目Data(intCnt).mintPos3
                        txt自由４.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt自由４.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(29) = True
                        mbln有効(intCnt) = True
                        ' Each free field updates the Attr marker on its own, so hiding one does
                        ' not lower the marker set by another.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 37 raises KMF slot 30.
                Case C_自由5 '---- 自由５
                    lbl自由５.Visible = False
                    txt自由５.Visible = False
                    lbl自由名５.Visible = False
                    ' Slot 30 gates mintSKUBN5, read with Val from txt自由５.
                    gobjKmf.mbln有効(30) = False
                    mbln有効(intCnt) = False
                    ' A level of 0 hides this free field even when both the terminal and staff
                    ' levels are 0.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl自由５.Visible = True
                        txt自由５.Visible = True
                        lbl自由名５.Visible = True
                        lbl自由５.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl自由５.Top = mudt項目Data(intCnt).mintLine
                        txt自由５.Top = mudt項目Data(intCnt).mintLine
                        lbl自由名５.Top = mudt項目Data(intCnt).mintLine
                        lbl自由５.Left = mudt項目Data(intCnt).mintPos1
                        txt自由５.Left = mudt項目Data(intCnt).mintPos2
                        lbl自由名５.Left = mudt項目Data(intCnt).mintPos3
                        txt自由５.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt自由５.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 30 is raised only on this path.
                        gobjKmf.mbln有効(30) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 38 raises KMF slot 31.
                Case C_自由6 '---- 自由６
                    lbl自由６.Visible = False
                    txt自由６.Visible = False
                    lbl自由名６.Visible = False
                    ' Slot 31 gates mintSKUBN6, read with Val from txt自由６.
                    gobjKmf.mbln有効(31) = False
                    mbln有効(intCnt) = False
                    ' A level of 9 with terminal level 9 and staff level 9 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl自由６.Visible = True
                        txt自由６.Visible = True
                        lbl自由名６.Visible = True
                        lbl自由６.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl自由６.Top = mudt項目Data(intCnt).mintLine
                        txt自由６.Top = mudt項目Data(intCnt).mintLine
                        lbl自由名６.Top = mudt項目Data(intCnt).mintLine
                        lbl自由６.Left = mudt項目Data(intCnt).mintPos1
                        txt自由６.Left = mudt項目Data(intCnt).mintPos2
                        lbl自由名６.Left = mudt項目Data(intCnt).mintPos3
                        txt自由６.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt自由６.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(31) = True
                        mbln有効(intCnt) = True
                        ' This is the last free field. With the five before it, it sets the Attr
                        ' marker to their largest tab index.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 39, like item 26, raises no KMF slot and sets no tab index or tab stop.
                ' Unlike item 26, its mintIndex still counts toward the Kake marker.
                Case C_顧客名売掛 '---- 顧客名売掛
                    ' This case writes no KMF slot, and fnc新規登録処理 reads nothing from txt顧客名売掛.
                    ' Only the screen changes.
                    lbl顧客名売掛.Visible = False
                    txt顧客名売掛.Visible = False
                    'ｺﾝﾄﾛｰｰﾙの有無で判定をするため、「無効」ではなく「削除」にしておく
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 5 and staff level 2 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl顧客名売掛.Visible = True
                        txt顧客名売掛.Visible = True
                        lbl顧客名売掛.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl顧客名売掛.Top = mudt項目Data(intCnt).mintLine
                        txt顧客名売掛.Top = mudt項目Data(intCnt).mintLine
                        lbl顧客名売掛.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 of 120 places the box at x 120. No tab settings are applied to it
                        ' in this case.
                        txt顧客名売掛.Left = mudt項目Data(intCnt).mintPos2
                        ' The screen entry is raised here even though no tab index is set for the
                        ' box.
                        mbln有効(intCnt) = True
                        ' Only this and the remaining Kake items, 40 to 51, move
                        ' mintLastFieldOfKake.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 40 is a check box with its own caption, placed at Pos1. It raises KMF slot
                ' 36 and counts toward the Kake marker.
                Case C_売掛 '---- 売掛
                    ' The accounts receivable check box is the whole item, placed only by mintLine
                    ' and Pos1.
                    chk売掛.Visible = False
                    ' KMF slot 36 lets fnc新規登録処理 store this box into mintKAKFLG. While it is
                    ' False, the box's Checked state is ignored by that save.
                    gobjKmf.mbln有効(36) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 1 and staff level 9 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        chk売掛.Visible = True
                        chk売掛.Text = mudt項目Data(intCnt).mstrName.Trim()
                        chk売掛.Top = mudt項目Data(intCnt).mintLine
                        ' Pos1 of 25 puts the check box's left edge at x 25.
                        chk売掛.Left = mudt項目Data(intCnt).mintPos1
                        chk売掛.TabIndex = mudt項目Data(intCnt).mintIndex
                        chk売掛.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 36 is raised only here. It is the only way the receivable flag
                        ' reaches the save.
                        gobjKmf.mbln有効(36) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 41 raises KMF slot 37 and counts toward the Kake marker. lbl売掛親名 follows
                ' the box at Pos3.
                Case C_売掛親コード '---- 売掛親コード
                    ' The receivable parent row has a name label, lbl売掛親名, at Pos3.
                    lbl売掛親コード.Visible = False
                    txt売掛親コード.Visible = False
                    ' lbl売掛親名 has no caption from the setup; only its visibility and position are
                    ' set.
                    lbl売掛親名.Visible = False
                    ' KMF slot 37 gates mlngUOYACD, filled from the trimmed txt売掛親コード text by
                    ' implicit conversion rather than Val.
                    gobjKmf.mbln有効(37) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 3 and staff level 3 fails both comparisons,
                    ' so the row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl売掛親コード.Visible = True
                        txt売掛親コード.Visible = True
                        lbl売掛親名.Visible = True
                        lbl売掛親コード.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl売掛親コード.Top = mudt項目Data(intCnt).mintLine
                        txt売掛親コード.Top = mudt項目Data(intCnt).mintLine
                        lbl売掛親名.Top = mudt項目Data(intCnt).mintLine
                        lbl売掛親コード.Left = mudt項目Data(intCnt).mintPos1
                        txt売掛親コード.Left = mudt項目Data(intCnt).mintPos2
                        ' With Pos2 90 and Pos3 150, the parent name label starts 60 pixels right
                        ' of the box's left edge.
                        lbl売掛親名.Left = mudt項目Data(intCnt).mintPos3
                        txt売掛親コード.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt売掛親コード.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(37) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 42 raises KMF slot 47 and counts toward the Kake marker.
                Case C_得意先  '----得意先
                    ' The customer type row has only a label and a box.
                    lbl得意先.Visible = False
                    txt得意先.Visible = False
                    ' KMF slot 47 gates mintKYAKUKUBN, filled from the trimmed txt得意先 text.
                    gobjKmf.mbln有効(47) = False
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 5 and staff level 6 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl得意先.Visible = True
                        txt得意先.Visible = True
                        lbl得意先.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl得意先.Top = mudt項目Data(intCnt).mintLine
                        txt得意先.Top = mudt項目Data(intCnt).mintLine
                        lbl得意先.Left = mudt項目Data(intCnt).mintPos1
                        txt得意先.Left = mudt項目Data(intCnt).mintPos2
                        ' This box's tab index counts toward Kake, alongside the other receivable
                        ' rows.
                        txt得意先.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt得意先.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(47) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 43 raises KMF slot 38 and counts toward the Kake marker.
                Case C_限度額 '---- 限度額
                    ' The credit limit row has only a label and a box.
                    lbl限度額.Visible = False
                    txt限度額.Visible = False
                    ' KMF slot 38 gates mdecGENDO, filled from the trimmed txt限度額 text without
                    ' Val.
                    gobjKmf.mbln有効(38) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 2 and staff level 7 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl限度額.Visible = True
                        txt限度額.Visible = True
                        lbl限度額.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl限度額.Top = mudt項目Data(intCnt).mintLine
                        txt限度額.Top = mudt項目Data(intCnt).mintLine
                        lbl限度額.Left = mudt項目Data(intCnt).mintPos1
                        txt限度額.Left = mudt項目Data(intCnt).mintPos2
                        txt限度額.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' A tab stop of 0 keeps Tab off the limit box while it still counts toward
                        ' the Kake marker.
                        txt限度額.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(38) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 44 raises KMF slot 39 and counts toward the Kake marker. It also places two
                ' column titles: lblタイトル０ above the row label at Pos1 and lblタイトル１ above the box
                ' at Pos2.
                Case C_締日1 '---- 締日１
                    ' Both column titles belong to this item. If it is hidden, the titles over the
                    ' closing day and site columns are hidden too, even when a site box is shown.
                    lblタイトル０.Visible = False
                    lblタイトル１.Visible = False
                    lbl締日.Visible = False
                    txt締日１.Visible = False
                    ' KMF slot 39 gates mintSIME1, filled from the trimmed txt締日１ text.
                    gobjKmf.mbln有効(39) = False
                    mbln有効(intCnt) = False
                    ' A level of 6 with terminal level 7 and staff level 7 fails both comparisons,
                    ' so the whole first closing row and its titles stay hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblタイトル０.Visible = True
                        lblタイトル１.Visible = True
                        lbl締日.Visible = True
                        txt締日１.Visible = True
                        lbl締日.Text = mudt項目Data(intCnt).mstrName.Trim()
                        ' Both titles go 22 pixels above the row. A mintLine of 400 puts them at
                        ' 378 and the row at 400.
                        lblタイトル０.Top = mudt項目Data(intCnt).mintLine - 22
                        ' The second title uses the same 22-pixel offset as the first, so both
                        ' titles share one row above the boxes.
                        lblタイトル１.Top = mudt項目Data(intCnt).mintLine - 22
                        lbl締日.Top = mudt項目Data(intCnt).mintLine
                        txt締日１.Top = mudt項目Data(intCnt).mintLine
                        ' lblタイトル０ and lbl締日 share Pos1, so the first title sits straight above
                        ' the row label. With Pos1 20, both are at x 20.
                        lblタイトル０.Left = mudt項目Data(intCnt).mintPos1
                        lbl締日.Left = mudt項目Data(intCnt).mintPos1
                        lblタイトル１.Left = mudt項目Data(intCnt).mintPos2
                        txt締日１.Left = mudt項目Data(intCnt).mintPos2
                        ' This assigns the same trimmed name to lbl締日 that was set a few lines
                        ' above, so the caption stays the same.
                        lbl締日.Text = mudt項目Data(intCnt).mstrName.Trim()
                        txt締日１.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt締日１.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(39) = True
                        mbln有効(intCnt) = True
                        ' With tab indexes 50 for this box and 57 for サイト4, the Kake marker ends
                        ' at 57.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 45 raises KMF slot 40 and counts toward the Kake marker. lblサイト's text is
                ' not taken from the setup.
                Case C_サイト1 '---- サイト１
                    ' The site row places lblサイト beside the first site box. Its caption is left as
                    ' designed.
                    lblサイト.Visible = False
                    txtサイト１.Visible = False
                    ' KMF slot 40 gates mintSITE1, filled from the trimmed txtサイト１ text.
                    gobjKmf.mbln有効(40) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 1 and staff level 2 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblサイト.Visible = True
                        txtサイト１.Visible = True
                        ' lblサイト shares mintLine with the first site box, so the label and box sit
                        ' on one row.
                        lblサイト.Top = mudt項目Data(intCnt).mintLine
                        txtサイト１.Top = mudt項目Data(intCnt).mintLine
                        lblサイト.Left = mudt項目Data(intCnt).mintPos1
                        txtサイト１.Left = mudt項目Data(intCnt).mintPos2
                        txtサイト１.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtサイト１.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 40 is raised only here, so the first site value is saved only while
                        ' this row is shown.
                        gobjKmf.mbln有効(40) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Items 46, 48 and 50 are the second to fourth closing-day boxes and raise KMF
                ' slots 41, 43 and 45. Each title takes the same Pos2 as its box and sits 22
                ' pixels above it, so the title and the box share a column.
                Case C_締日2 '---- 締日２
                    ' The second closing day box comes with its own column title, which is hidden
                    ' and shown with it.
                    lblタイトル２.Visible = False
                    txt締日２.Visible = False
                    ' KMF slot 41 gates mintSIME2, filled from the trimmed txt締日２ text.
                    gobjKmf.mbln有効(41) = False
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 6 and staff level 4 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblタイトル２.Visible = True
                        txt締日２.Visible = True
                        ' A mintLine of 430 puts this title at 408.
                        lblタイトル２.Top = mudt項目Data(intCnt).mintLine - 22
                        txt締日２.Top = mudt項目Data(intCnt).mintLine
                        ' The title and box both take Pos2. A Pos2 of 180 puts both at x 180, the
                        ' title 22 pixels higher.
                        lblタイトル２.Left = mudt項目Data(intCnt).mintPos2
                        txt締日２.Left = mudt項目Data(intCnt).mintPos2
                        txt締日２.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt締日２.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(41) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Items 47, 49 and 51 are boxes with no label of their own and raise KMF slots 42,
                ' 44 and 46. They are placed by Pos2 alone and count toward the Kake marker.
                Case C_サイト2 '---- サイト２
                    ' The second site box has no label. Hiding it hides the whole item.
                    txtサイト２.Visible = False
                    ' KMF slot 42 gates mintSITE2, filled from the trimmed txtサイト２ text.
                    gobjKmf.mbln有効(42) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 2 and staff level 3 fails both comparisons,
                    ' so the box stays hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        txtサイト２.Visible = True
                        txtサイト２.Top = mudt項目Data(intCnt).mintLine
                        ' Only Pos2 is read. Pos1 and Pos3 of this definition line are ignored.
                        txtサイト２.Left = mudt項目Data(intCnt).mintPos2
                        txtサイト２.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtサイト２.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(42) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 48 raises KMF slot 43, with its title above the box as in item 46.
                Case C_締日3  '---- 締日３
                    ' The third closing day box has its own title, as the second does.
                    lblタイトル３.Visible = False
                    txt締日３.Visible = False
                    ' KMF slot 43 gates mintSIME3, filled from the trimmed txt締日３ text.
                    gobjKmf.mbln有効(43) = False
                    mbln有効(intCnt) = False
                    ' A level of 7 with terminal level 3 and staff level 9 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblタイトル３.Visible = True
                        txt締日３.Visible = True
                        lblタイトル３.Top = mudt項目Data(intCnt).mintLine - 22
                        txt締日３.Top = mudt項目Data(intCnt).mintLine
                        ' With Pos2 260, both the third title and its box sit at x 260.
                        lblタイトル３.Left = mudt項目Data(intCnt).mintPos2
                        txt締日３.Left = mudt項目Data(intCnt).mintPos2
                        txt締日３.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt締日３.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(43) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 49 raises KMF slot 44 and has only a box, as in item 47.
                Case C_サイト3 '---- サイト３
                    ' The third site box has no label, as the second does.
                    txtサイト３.Visible = False
                    ' KMF slot 44 gates mintSITE3, filled from the trimmed txtサイト３ text.
                    gobjKmf.mbln有効(44) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 3 and staff level 3 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        txtサイト３.Visible = True
                        txtサイト３.Top = mudt項目Data(intCnt).mintLine
                        ' Pos2 of 260 lines this box up under the third title when both use the
                        ' same Pos2 in the file.
                        txtサイト３.Left = mudt項目Data(intCnt).mintPos2
                        txtサイト３.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtサイト３.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(44) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 50 raises KMF slot 45, with its title above the box as in item 46.
                Case C_締日4 '---- 締日４
                    ' The fourth closing day box has its own title, as the second and third do.
                    lblタイトル４.Visible = False
                    txt締日４.Visible = False
                    ' KMF slot 45 gates mintSIME4, filled from the trimmed txt締日４ text.
                    gobjKmf.mbln有効(45) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 4 and staff level 5 fails both comparisons,
                    ' so the box and its title are hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblタイトル４.Visible = True
                        txt締日４.Visible = True
                        lblタイトル４.Top = mudt項目Data(intCnt).mintLine - 22
                        txt締日４.Top = mudt項目Data(intCnt).mintLine
                        ' The fourth title takes the box's Pos2, so the title and the box share a
                        ' column.
                        lblタイトル４.Left = mudt項目Data(intCnt).mintPos2
                        txt締日４.Left = mudt項目Data(intCnt).mintPos2
                        txt締日４.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt締日４.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(45) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 51 raises KMF slot 46 and has only a box. It is the last item counted
                ' toward the Kake marker.
                Case C_サイト4 '---- サイト４
                    ' The fourth site box has no label, as the other site boxes after the first
                    ' do.
                    txtサイト４.Visible = False
                    ' KMF slot 46 gates mintSITE4, filled from the trimmed txtサイト４ text.
                    gobjKmf.mbln有効(46) = False
                    mbln有効(intCnt) = False
                    ' A level of 8 with terminal level 1 and staff level 9 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        txtサイト４.Visible = True
                        txtサイト４.Top = mudt項目Data(intCnt).mintLine
                        ' Pos2 alone places this box horizontally. mintLine sets its row.
                        txtサイト４.Left = mudt項目Data(intCnt).mintPos2
                        txtサイト４.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtサイト４.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(46) = True
                        mbln有効(intCnt) = True
                        ' This is the last update of the Kake marker in the loop.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfKake Then
                            mintLastFieldOfKake = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 52, like items 26 and 39, raises no KMF slot and sets no tab index or tab
                ' stop. Its mintIndex counts toward the Etc marker.
                Case C_顧客名その他 '顧客名その他
                    ' This row writes no KMF slot, and fnc新規登録処理 reads nothing from txt顧客名その他.
                    lbl顧客名その他.Visible = False
                    txt顧客名その他.Visible = False
                    ' Only the screen entry is cleared here, because no save flag belongs to this
                    ' item.
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 6 and staff level 6 fails both comparisons,
                    ' so the row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl顧客名その他.Visible = True
                        txt顧客名その他.Visible = True
                        lbl顧客名その他.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl顧客名その他.Top = mudt項目Data(intCnt).mintLine
                        txt顧客名その他.Top = mudt項目Data(intCnt).mintLine
                        lbl顧客名その他.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 places the box. No TabIndex is applied, so its Tab position is
                        ' whatever it already was.
                        txt顧客名その他.Left = mudt項目Data(intCnt).mintPos2
                        mbln有効(intCnt) = True
                        ' Though this box gets no TabIndex here, its mintIndex still moves the Etc
                        ' marker.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 53 raises KMF slot 35 and counts toward the Etc marker.
                Case C_売価区分 '---- 売価区分
                    ' The sale price class row has only a label and a box.
                    lbl売価区分.Visible = False
                    txt売価区分.Visible = False
                    ' KMF slot 35 gates mintBKKUBN, filled from the trimmed txt売価区分 text by
                    ' implicit conversion.
                    gobjKmf.mbln有効(35) = False
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 4 and staff level 4 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl売価区分.Visible = True
                        txt売価区分.Visible = True
                        lbl売価区分.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl売価区分.Top = mudt項目Data(intCnt).mintLine
                        txt売価区分.Top = mudt項目Data(intCnt).mintLine
                        lbl売価区分.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 of 100 places the box at x 100 on mintLine.
                        txt売価区分.Left = mudt項目Data(intCnt).mintPos2
                        txt売価区分.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt売価区分.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(35) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 54 raises KMF slot 49 and counts toward the Etc marker.
                Case C_最終ポイント日 '---- 最終ポイント更新日
                    ' The label and the box of this row are named differently, so both names must
                    ' be kept when editing this case.
                    lbl最終ポイント更新日.Visible = False
                    txt最終ﾎﾟｲﾝﾄ更新日.Visible = False
                    ' KMF slot 49 gates mintPDATE, filled from txt最終ﾎﾟｲﾝﾄ更新日 with its slashes
                    ' removed.
                    gobjKmf.mbln有効(49) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 1 and staff level 5 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl最終ポイント更新日.Visible = True
                        txt最終ﾎﾟｲﾝﾄ更新日.Visible = True
                        lbl最終ポイント更新日.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl最終ポイント更新日.Top = mudt項目Data(intCnt).mintLine
                        txt最終ﾎﾟｲﾝﾄ更新日.Top = mudt項目Data(intCnt).mintLine
                        lbl最終ポイント更新日.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 of 160 puts the last point date box at x 160.
                        txt最終ﾎﾟｲﾝﾄ更新日.Left = mudt項目Data(intCnt).mintPos2
                        txt最終ﾎﾟｲﾝﾄ更新日.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt最終ﾎﾟｲﾝﾄ更新日.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(49) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 55 raises KMF slot 50 and counts toward the Etc marker.
                Case C_最終ポイント '---- 最終ポイント
                    ' The last point row has only a label and a box.
                    lbl最終ﾎﾟｲﾝﾄ.Visible = False
                    txt最終ﾎﾟｲﾝﾄ.Visible = False
                    ' Slot 50 is the point flag that fnc新規登録処理 stores in a local, turns off while
                    ' the point text equals gintPoint_Bfr, and restores afterwards. The value
                    ' raised here is the one restored.
                    gobjKmf.mbln有効(50) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 5 and staff level 3 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl最終ﾎﾟｲﾝﾄ.Visible = True
                        txt最終ﾎﾟｲﾝﾄ.Visible = True
                        lbl最終ﾎﾟｲﾝﾄ.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl最終ﾎﾟｲﾝﾄ.Top = mudt項目Data(intCnt).mintLine
                        txt最終ﾎﾟｲﾝﾄ.Top = mudt項目Data(intCnt).mintLine
                        lbl最終ﾎﾟｲﾝﾄ.Left = mudt項目Data(intCnt).mintPos1
                        txt最終ﾎﾟｲﾝﾄ.Left = mudt項目Data(intCnt).mintPos2
                        ' The point box's tab index counts toward Etc, below.
                        txt最終ﾎﾟｲﾝﾄ.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt最終ﾎﾟｲﾝﾄ.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Raising slot 50 does not by itself copy the point. In the save the copy
                        ' depends on the text differing from gintPoint_Bfr.
                        gobjKmf.mbln有効(50) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 56 raises KMF slot 51 and counts toward the Main marker.
                Case C_備考 '---- 備、　考
                    ' The memo row has only a label and a box.
                    lbl備考.Visible = False
                    txt備考.Visible = False
                    ' KMF slot 51 gates mstrMEMO, copied trimmed from txt備考.
                    gobjKmf.mbln有効(51) = False
                    mbln有効(intCnt) = False
                    ' A level of 6 with terminal level 8 and staff level 7 fails both comparisons,
                    ' so the memo row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl備考.Visible = True
                        txt備考.Visible = True
                        lbl備考.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl備考.Top = mudt項目Data(intCnt).mintLine
                        txt備考.Top = mudt項目Data(intCnt).mintLine
                        lbl備考.Left = mudt項目Data(intCnt).mintPos1
                        txt備考.Left = mudt項目Data(intCnt).mintPos2
                        ' The memo box's tab index counts toward Main, even though the point rows
                        ' around it count toward Etc.
                        txt備考.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt備考.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(51) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 57 raises KMF slot 54 and counts toward the Attr marker.
                Case C_ポイントランク '---- ポイントランク
                    ' The Xmlポイントランク element is optional in subXml_to_項目Data. When it is absent,
                    ' this case works from whatever that slot of mudt項目Data already held.
                    lblポイントランク.Visible = False
                    txtポイントランク.Visible = False
                    ' KMF slot 54 gates mintPRANK, read with Val from trimmed txtポイントランク.
                    gobjKmf.mbln有効(54) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 2 and staff level 6 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblポイントランク.Visible = True
                        txtポイントランク.Visible = True
                        lblポイントランク.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblポイントランク.Top = mudt項目Data(intCnt).mintLine
                        txtポイントランク.Top = mudt項目Data(intCnt).mintLine
                        lblポイントランク.Left = mudt項目Data(intCnt).mintPos1
                        txtポイントランク.Left = mudt項目Data(intCnt).mintPos2
                        txtポイントランク.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtポイントランク.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(54) = True
                        mbln有効(intCnt) = True
                        ' The point rank row counts toward Attr, unlike the other point rows.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 58 raises KMF slot 52 and counts toward the Etc marker.
                Case C_最終ポイント時 '---- 最終ポイント時間
                    ' The Xml最終ポイント時 element is optional, so this row relies on earlier contents
                    ' of its slot when the file leaves it out.
                    lbl最終ポイント時間.Visible = False
                    txt最終ポイント時間.Visible = False
                    ' KMF slot 52 gates mintPTIME, filled from txt最終ポイント時間 with its colon removed.
                    gobjKmf.mbln有効(52) = False
                    mbln有効(intCnt) = False
                    ' A level of 7 with terminal level 7 and staff level 7 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl最終ポイント時間.Visible = True
                        txt最終ポイント時間.Visible = True
                        lbl最終ポイント時間.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl最終ポイント時間.Top = mudt項目Data(intCnt).mintLine
                        txt最終ポイント時間.Top = mudt項目Data(intCnt).mintLine
                        lbl最終ポイント時間.Left = mudt項目Data(intCnt).mintPos1
                        ' Pos2 of 140 places the time box at x 140.
                        txt最終ポイント時間.Left = mudt項目Data(intCnt).mintPos2
                        txt最終ポイント時間.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt最終ポイント時間.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(52) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 59 raises KMF slot 55 and counts toward the Main marker.
                Case C_有効日 '---- 有効日
                    ' The Xml有効日 element is optional in the definition file.
                    lbl有効日.Visible = False
                    txt有効日.Visible = False
                    ' KMF slot 55 gates mintYukoDate, filled from txt有効日 with its slashes removed.
                    gobjKmf.mbln有効(55) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 4 and staff level 5 fails both comparisons,
                    ' so the valid date row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl有効日.Visible = True
                        txt有効日.Visible = True
                        lbl有効日.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl有効日.Top = mudt項目Data(intCnt).mintLine
                        txt有効日.Top = mudt項目Data(intCnt).mintLine
                        lbl有効日.Left = mudt項目Data(intCnt).mintPos1
                        txt有効日.Left = mudt項目Data(intCnt).mintPos2
                        txt有効日.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' The valid date box counts toward Main, below.
                        txt有効日.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(55) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 60 raises KMF slot 56 and counts toward the Etc marker.
                Case C_預りポイント '---- 預りポイント
                    ' The Xml預りポイント element is optional in the definition file.
                    lbl預りポイント.Visible = False
                    txt預りポイント.Visible = False
                    ' KMF slot 56 gates mintPointNoR. The save sets it to 0 and then TryParses the
                    ' text with commas removed, so 2,000 gives 2000 and text that is not a number
                    ' gives 0.
                    gobjKmf.mbln有効(56) = False
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 2 and staff level 9 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lbl預りポイント.Visible = True
                        txt預りポイント.Visible = True
                        lbl預りポイント.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lbl預りポイント.Top = mudt項目Data(intCnt).mintLine
                        txt預りポイント.Top = mudt項目Data(intCnt).mintLine
                        lbl預りポイント.Left = mudt項目Data(intCnt).mintPos1
                        txt預りポイント.Left = mudt項目Data(intCnt).mintPos2
                        ' The held points box counts toward Etc.
                        txt預りポイント.TabIndex = mudt項目Data(intCnt).mintIndex
                        txt預りポイント.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(56) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 61 raises KMF slot 57 and counts toward the Etc marker. lblカード名 sits at
                ' Pos3 on the same row.
                Case C_利用カード '---- ご利用カード

                    ' The card row has a name label, lblカード名, which is hidden here and shown with
                    ' the box.
                    lblご利用カード.Visible = False
                    ' lblカード名 gets no caption in this case.
                    lblカード名.Visible = False
                    txtご利用カード.Visible = False
                    ' KMF slot 57 gates mintMyCard, which is TryParsed from the trimmed text
                    ' without removing commas. So 1,000 fails to parse and stores 0.
                    gobjKmf.mbln有効(57) = False
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 5 and staff level 1 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblご利用カード.Visible = True
                        txtご利用カード.Visible = True
                        lblカード名.Visible = True
                        lblご利用カード.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblご利用カード.Top = mudt項目Data(intCnt).mintLine
                        txtご利用カード.Top = mudt項目Data(intCnt).mintLine
                        lblカード名.Top = mudt項目Data(intCnt).mintLine
                        lblご利用カード.Left = mudt項目Data(intCnt).mintPos1
                        txtご利用カード.Left = mudt項目Data(intCnt).mintPos2
                        txtご利用カード.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtご利用カード.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Pos3 is applied after the tab settings. The order makes no difference,
                        ' because each line sets a different property.
                        lblカード名.Left = mudt項目Data(intCnt).mintPos3
                        gobjKmf.mbln有効(57) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfEtc Then
                            mintLastFieldOfEtc = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Items 62 to 69 each set mblnChk_Cancel before their level test and count toward
                ' the Main marker. Item 62 raises KMF slot 58.
                Case C_RTEL '---- レシピ電話
                    ' The receipt rows from RTEL through MEMO2 all set mblnChk_Cancel before their
                    ' level test and use untrimmed captions.
                    lblRTEL.Visible = False
                    mblnChk_Cancel = True
                    txtRTEL.Visible = False
                    ' KMF slot 58 gates mstrRTEL, taken with Trim from txtRTEL. Unlike the main
                    ' phone box, this box has no KeyPress filter in this class.
                    gobjKmf.mbln有効(58) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 2 and staff level 1 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblRTEL.Visible = True
                        txtRTEL.Visible = True
                        ' The caption is untrimmed. Names loaded by sub各項目定義変換処理 are trimmed
                        ' already, so the result matches.
                        lblRTEL.Text = mudt項目Data(intCnt).mstrName
                        lblRTEL.Top = mudt項目Data(intCnt).mintLine
                        txtRTEL.Top = mudt項目Data(intCnt).mintLine
                        lblRTEL.Left = mudt項目Data(intCnt).mintPos1
                        txtRTEL.Left = mudt項目Data(intCnt).mintPos2
                        txtRTEL.TabIndex = mudt項目Data(intCnt).mintIndex
                        ' A tab stop of 0 keeps the receipt phone box out of Tab traversal.
                        txtRTEL.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(58) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 63 raises KMF slot 59.
                Case C_RKANA '--- レシピカナ
                    ' The receipt kana row follows the same steps as the receipt phone row.
                    lblRKANA.Visible = False
                    mblnChk_Cancel = True
                    txtRKANA.Visible = False
                    ' KMF slot 59 gates mstrRKANA. Unlike the main kana, it is stored without
                    ' Fncバイトカット.
                    gobjKmf.mbln有効(59) = False
                    mbln有効(intCnt) = False
                    ' A level of 6 with terminal level 7 and staff level 8 fails both comparisons,
                    ' so this row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblRKANA.Visible = True
                        txtRKANA.Visible = True
                        ' The caption takes the untrimmed name, as in the other receipt rows.
                        lblRKANA.Text = mudt項目Data(intCnt).mstrName
                        lblRKANA.Top = mudt項目Data(intCnt).mintLine
                        txtRKANA.Top = mudt項目Data(intCnt).mintLine
                        lblRKANA.Left = mudt項目Data(intCnt).mintPos1
                        txtRKANA.Left = mudt項目Data(intCnt).mintPos2
                        txtRKANA.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtRKANA.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(59) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 64 raises KMF slot 60.
                Case C_RNAME '----  レシピ名
                    ' The receipt name row follows the same steps as the receipt kana row.
                    lblRNAME.Visible = False
                    mblnChk_Cancel = True
                    txtRNAME.Visible = False
                    ' KMF slot 60 gates mstrRNAME, copied with Trim from txtRNAME.
                    gobjKmf.mbln有効(60) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 1 and staff level 3 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblRNAME.Visible = True
                        txtRNAME.Visible = True
                        ' The untrimmed name becomes the caption here too.
                        lblRNAME.Text = mudt項目Data(intCnt).mstrName
                        lblRNAME.Top = mudt項目Data(intCnt).mintLine
                        txtRNAME.Top = mudt項目Data(intCnt).mintLine
                        lblRNAME.Left = mudt項目Data(intCnt).mintPos1
                        txtRNAME.Left = mudt項目Data(intCnt).mintPos2
                        txtRNAME.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtRNAME.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(60) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 65 raises KMF slot 61.
                Case C_RZIP '---- レシピ郵便番号
                    ' The receipt postal code row follows the same steps as the receipt name row.
                    lblRZIP.Visible = False
                    mblnChk_Cancel = True
                    txtRZIP.Visible = False
                    ' KMF slot 61 gates mstrRZIPCD, copied with Trim from txtRZIP.
                    gobjKmf.mbln有効(61) = False
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 4 and staff level 2 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblRZIP.Visible = True
                        txtRZIP.Visible = True
                        ' The caption is set without Trim.
                        lblRZIP.Text = mudt項目Data(intCnt).mstrName
                        lblRZIP.Top = mudt項目Data(intCnt).mintLine
                        txtRZIP.Top = mudt項目Data(intCnt).mintLine
                        lblRZIP.Left = mudt項目Data(intCnt).mintPos1
                        txtRZIP.Left = mudt項目Data(intCnt).mintPos2
                        txtRZIP.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtRZIP.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(61) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 66 raises KMF slot 62.
                Case C_RADDR1 '---- レシピ住所
                    ' The first receipt address row follows the same steps as the receipt rows
                    ' above it.
                    lblRADDR1.Visible = False
                    mblnChk_Cancel = True
                    txtRADDR1.Visible = False
                    ' KMF slot 62 gates mstrRADDR1, copied with Trim from txtRADDR1.
                    gobjKmf.mbln有効(62) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 5 and staff level 4 fails both comparisons,
                    ' so this row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblRADDR1.Visible = True
                        txtRADDR1.Visible = True
                        ' The caption is untrimmed, like the other receipt captions.
                        lblRADDR1.Text = mudt項目Data(intCnt).mstrName
                        lblRADDR1.Top = mudt項目Data(intCnt).mintLine
                        txtRADDR1.Top = mudt項目Data(intCnt).mintLine
                        lblRADDR1.Left = mudt項目Data(intCnt).mintPos1
                        txtRADDR1.Left = mudt項目Data(intCnt).mintPos2
                        txtRADDR1.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtRADDR1.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(62) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If
                ' Item 67 raises KMF slot 63.
                Case C_RADDR2 '--- レシピ住所2
                    ' The second receipt address row follows the same steps as the first.
                    lblRADDR2.Visible = False
                    mblnChk_Cancel = True
                    txtRADDR2.Visible = False
                    ' KMF slot 63 gates mstrRADDR2, copied with Trim from txtRADDR2.
                    gobjKmf.mbln有効(63) = False
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 3 and staff level 6 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblRADDR2.Visible = True
                        txtRADDR2.Visible = True
                        ' The caption takes the name as loaded, with no Trim here.
                        lblRADDR2.Text = mudt項目Data(intCnt).mstrName
                        lblRADDR2.Top = mudt項目Data(intCnt).mintLine
                        txtRADDR2.Top = mudt項目Data(intCnt).mintLine
                        lblRADDR2.Left = mudt項目Data(intCnt).mintPos1
                        txtRADDR2.Left = mudt項目Data(intCnt).mintPos2
                        txtRADDR2.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtRADDR2.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(63) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 68 raises KMF slot 64.
                Case C_DMSW '---- レシピダイレクト
                    ' The DMSW row follows the same steps as the receipt rows.
                    lblDMSW.Visible = False
                    mblnChk_Cancel = True
                    txtDMSW.Visible = False
                    ' KMF slot 64 gates mintDMSW, read with Val from txtDMSW, so empty text saves
                    ' 0.
                    gobjKmf.mbln有効(64) = False
                    mbln有効(intCnt) = False
                    ' A level of 8 with terminal level 8 and staff level 2 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblDMSW.Visible = True
                        txtDMSW.Visible = True
                        ' The caption is untrimmed.
                        lblDMSW.Text = mudt項目Data(intCnt).mstrName
                        lblDMSW.Top = mudt項目Data(intCnt).mintLine
                        txtDMSW.Top = mudt項目Data(intCnt).mintLine
                        lblDMSW.Left = mudt項目Data(intCnt).mintPos1
                        txtDMSW.Left = mudt項目Data(intCnt).mintPos2
                        txtDMSW.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtDMSW.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(64) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If
                ' Item 69 raises KMF slot 72, not 65, because slot 65 belongs to item 70. It still
                ' counts toward the Main marker.
                Case C_MEMO2 'MEMO2
                    ' The MEMO2 row follows the same steps as the receipt rows.
                    lblMEMO2.Visible = False
                    mblnChk_Cancel = True
                    txtMEMO2.Visible = False
                    ' In fnc新規登録処理, slot 72 gates mstrMEMO2, copied with Trim from txtMEMO2.
                    gobjKmf.mbln有効(72) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 3 and staff level 4 fails both comparisons,
                    ' so MEMO2 is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblMEMO2.Visible = True
                        txtMEMO2.Visible = True
                        ' The MEMO2 caption is untrimmed, while the SIZE rows that follow use
                        ' Trim.
                        lblMEMO2.Text = mudt項目Data(intCnt).mstrName
                        lblMEMO2.Top = mudt項目Data(intCnt).mintLine
                        txtMEMO2.Top = mudt項目Data(intCnt).mintLine
                        lblMEMO2.Left = mudt項目Data(intCnt).mintPos1
                        txtMEMO2.Left = mudt項目Data(intCnt).mintPos2
                        txtMEMO2.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtMEMO2.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(72) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Items 70 to 74 raise KMF slots 65 to 69 in item order and count toward the Attr
                ' marker.
                Case C_SIZE1 '---- サイズマーク１
                    ' The five size rows share one shape: label, box and an Attr tab index.
                    lblSIZE1.Visible = False
                    txtSIZE1.Visible = False
                    ' KMF slot 65 gates mstrSIZE1, copied with Trim from txtSIZE1.
                    gobjKmf.mbln有効(65) = False
                    mbln有効(intCnt) = False
                    ' A level of 1 with terminal level 1 and staff level 1 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblSIZE1.Visible = True
                        txtSIZE1.Visible = True
                        ' The caption is trimmed, which has no effect on names loaded through
                        ' sub各項目定義変換処理.
                        lblSIZE1.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblSIZE1.Top = mudt項目Data(intCnt).mintLine
                        txtSIZE1.Top = mudt項目Data(intCnt).mintLine
                        lblSIZE1.Left = mudt項目Data(intCnt).mintPos1
                        txtSIZE1.Left = mudt項目Data(intCnt).mintPos2
                        txtSIZE1.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtSIZE1.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(65) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 71 raises KMF slot 66.
                Case C_SIZE2 '---- サイズマーク２
                    ' The second size row follows the same steps as the first.
                    lblSIZE2.Visible = False
                    txtSIZE2.Visible = False
                    ' KMF slot 66 gates mstrSIZE2, copied with Trim from txtSIZE2.
                    gobjKmf.mbln有効(66) = False
                    mbln有効(intCnt) = False
                    ' A level of 4 with terminal level 5 and staff level 4 passes on the staff
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblSIZE2.Visible = True
                        txtSIZE2.Visible = True
                        lblSIZE2.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblSIZE2.Top = mudt項目Data(intCnt).mintLine
                        txtSIZE2.Top = mudt項目Data(intCnt).mintLine
                        lblSIZE2.Left = mudt項目Data(intCnt).mintPos1
                        txtSIZE2.Left = mudt項目Data(intCnt).mintPos2
                        txtSIZE2.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtSIZE2.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(66) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 72 raises KMF slot 67.
                Case C_SIZE3 '---- サイズマーク３
                    ' The third size row follows the same steps.
                    lblSIZE3.Visible = False
                    txtSIZE3.Visible = False
                    ' KMF slot 67 gates mstrSIZE3, copied with Trim from txtSIZE3.
                    gobjKmf.mbln有効(67) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 6 and staff level 6 fails both comparisons,
                    ' so this row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblSIZE3.Visible = True
                        txtSIZE3.Visible = True
                        lblSIZE3.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblSIZE3.Top = mudt項目Data(intCnt).mintLine
                        txtSIZE3.Top = mudt項目Data(intCnt).mintLine
                        lblSIZE3.Left = mudt項目Data(intCnt).mintPos1
                        txtSIZE3.Left = mudt項目Data(intCnt).mintPos2
                        txtSIZE3.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtSIZE3.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(67) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 73 raises KMF slot 68.
                Case C_SIZE4 '---- サイズマーク４
                    ' The fourth size row follows the same steps.
                    lblSIZE4.Visible = False
                    txtSIZE4.Visible = False
                    ' KMF slot 68 gates mstrSIZE4, copied with Trim from txtSIZE4.
                    gobjKmf.mbln有効(68) = False
                    mbln有効(intCnt) = False
                    ' A level of 7 with terminal level 2 and staff level 9 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblSIZE4.Visible = True
                        txtSIZE4.Visible = True
                        lblSIZE4.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblSIZE4.Top = mudt項目Data(intCnt).mintLine
                        txtSIZE4.Top = mudt項目Data(intCnt).mintLine
                        lblSIZE4.Left = mudt項目Data(intCnt).mintPos1
                        txtSIZE4.Left = mudt項目Data(intCnt).mintPos2
                        txtSIZE4.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtSIZE4.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(68) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 74 raises KMF slot 69.
                Case C_SIZE5 '---- サイズマーク５
                    ' The fifth size row is the last of the five.
                    lblSIZE5.Visible = False
                    txtSIZE5.Visible = False
                    ' KMF slot 69 gates mstrSIZE5, copied with Trim from txtSIZE5.
                    gobjKmf.mbln有効(69) = False
                    mbln有効(intCnt) = False
                    ' A level of 5 with terminal level 5 and staff level 5 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblSIZE5.Visible = True
                        txtSIZE5.Visible = True
                        lblSIZE5.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblSIZE5.Top = mudt項目Data(intCnt).mintLine
                        txtSIZE5.Top = mudt項目Data(intCnt).mintLine
                        lblSIZE5.Left = mudt項目Data(intCnt).mintPos1
                        txtSIZE5.Left = mudt項目Data(intCnt).mintPos2
                        txtSIZE5.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtSIZE5.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(69) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 75 raises KMF slot 70 and counts toward the Attr marker.
                Case C_PARKING '---- パーキング
                    ' The parking row has only a label and a box.
                    lblPARKING.Visible = False
                    txtPARKING.Visible = False
                    ' KMF slot 70 gates mintPARKING, read with Val from txtPARKING, so empty text
                    ' saves 0.
                    gobjKmf.mbln有効(70) = False
                    mbln有効(intCnt) = False
                    ' A level of 2 with terminal level 4 and staff level 3 fails both comparisons,
                    ' so the parking row is hidden.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblPARKING.Visible = True
                        txtPARKING.Visible = True
                        lblPARKING.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblPARKING.Top = mudt項目Data(intCnt).mintLine
                        txtPARKING.Top = mudt項目Data(intCnt).mintLine
                        lblPARKING.Left = mudt項目Data(intCnt).mintPos1
                        txtPARKING.Left = mudt項目Data(intCnt).mintPos2
                        txtPARKING.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtPARKING.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(70) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 76 raises KMF slot 71 and counts toward the Attr marker.
                Case C_RYOSYU '---- 領収書区分
                    ' The receipt class row has only a label and a box.
                    lblRYOSYU.Visible = False
                    txtRYOSYU.Visible = False
                    ' KMF slot 71 gates mintRYOSYU, read with Val from txtRYOSYU.
                    gobjKmf.mbln有効(71) = False
                    mbln有効(intCnt) = False
                    ' A level of 6 with terminal level 6 and staff level 8 passes on the terminal
                    ' comparison.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblRYOSYU.Visible = True
                        txtRYOSYU.Visible = True
                        lblRYOSYU.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblRYOSYU.Top = mudt項目Data(intCnt).mintLine
                        txtRYOSYU.Top = mudt項目Data(intCnt).mintLine
                        lblRYOSYU.Left = mudt項目Data(intCnt).mintPos1
                        txtRYOSYU.Left = mudt項目Data(intCnt).mintPos2
                        txtRYOSYU.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtRYOSYU.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        gobjKmf.mbln有効(71) = True
                        mbln有効(intCnt) = True
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If

                ' Item 77 raises KMF slot 73 and counts toward the Attr marker. It is the last
                ' Case, so any item number above 77 changes nothing.
                Case C_UTANTO  '//UTANTO
                    ' The XmlUTANTO element is optional, so this row depends on earlier contents
                    ' of its mudt項目Data slot when the file omits it.
                    lblUTANTO.Visible = False
                    txtUTANTO.Visible = False
                    ' KMF slot 73 gates mintUTANTO, read with Val from txtUTANTO. That field is
                    ' separate from mintTANTO and from the mlngTANTO default.
                    gobjKmf.mbln有効(73) = False
                    mbln有効(intCnt) = False
                    ' A level of 3 with terminal level 3 and staff level 1 passes on both
                    ' comparisons.
                    If mudt項目Data(intCnt).mintLevel <= 0 Then
                        '--- It is error case!!
                    ElseIf (mudt項目Data(intCnt).mintLevel >= gintIni端末Level) Or (mudt項目Data(intCnt).mintLevel >= gintIni担当Level) Then
                        lblUTANTO.Visible = True
                        txtUTANTO.Visible = True
                        lblUTANTO.Text = mudt項目Data(intCnt).mstrName.Trim()
                        lblUTANTO.Top = mudt項目Data(intCnt).mintLine
                        txtUTANTO.Top = mudt項目Data(intCnt).mintLine
                        lblUTANTO.Left = mudt項目Data(intCnt).mintPos1
                        txtUTANTO.Left = mudt項目Data(intCnt).mintPos2
                        txtUTANTO.TabIndex = mudt項目Data(intCnt).mintIndex
                        txtUTANTO.TabStop = CBool(mudt項目Data(intCnt).mintTabStop)
                        ' Slot 73 is the highest slot raised by any save-related item except the
                        ' registration date's slot 80.
                        gobjKmf.mbln有効(73) = True
                        mbln有効(intCnt) = True
                        ' This is the last marker update in the loop. After it, each of the four
                        ' markers holds the largest tab index among the shown items of its
                        ' section.
                        If mudt項目Data(intCnt).mintIndex > mintLastFieldOfAttr Then
                            mintLastFieldOfAttr = mudt項目Data(intCnt).mintIndex
                        End If
                    End If


            End Select

        Next

    End Sub


End Class
