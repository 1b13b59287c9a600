' Fills and checks the fields of a customer record form whose entry codes are resolved to display
' names. subSetDefault copies each item's mstrNewSet value from mudt項目Data into the text boxes,
' check boxes and name labels, formatting numbers and dates as it goes. The LostFocus handlers
' look up the name for a code after each edit; an unknown code shows an unregistered message and
' sends focus back. GotFocus handlers skip controls whose mintTabStop is 0. The handlers
' coordinate through the shared flags mblnERR_On, mblnChk_Cancel and mblnEnd, which every exit
' handler resets in a fixed order.
Option Strict Off
Option Explicit On

Imports LD1001.ModLD1001_Main

Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    '処理区分（追加：１，変更：２，削除：３）

    '項目Data

#Region "Windows フォーム デザイナによって生成されたコード "

#End Region

#Region "マスタ名称表示"

    ''' <summary>
    ''' Resolves the staff code to a name once the field loses focus. Input "abc", "" or "0" clears
    ''' the label without an error. A code with no name shows "担当者未登録" and calls Focus to put the
    ''' caret back. mblnChk_Cancel stays True only while that Focus call runs, so LostFocus handlers
    ''' fired by the focus change skip their lookup; the flag is cleared again at the end.
    ''' </summary>
    Private Sub txt担当者_LostFocus(sender As Object, e As System.EventArgs) Handles txt担当者.LostFocus
        Dim strName As String

        ' Cleared on every exit so that subTextBox_Leave, which returns early while this flag is
        ' True, reacts only to this field's own result.
        mblnERR_On = False
        ' The lookup is skipped while a cancel is pending or while the control itself reports
        ' NnsErrValue; the labels then keep their old text.
        If (mblnChk_Cancel = False And txt担当者.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            ' TryParse fails for empty, non-numeric or out-of-range text, and 0 is treated as "no
            ' code", so all of these just blank the name.
            If Not Int32.TryParse(txt担当者.Text, lngCode) OrElse lngCode = 0 Then
                lbl担当者名.Text = Nothing
            Else
                strName = fncGetTantoName(lngCode).Trim
                ' In Visual Basic, comparing a String to Nothing with = also matches the empty
                ' string, so a name that is blank after Trim counts as unregistered.
                If strName = Nothing Then
                    lbl担当者名.Text = "担当者未登録"
                    mblnChk_Cancel = True
                    txt担当者.Focus()
                    mblnERR_On = True
                Else
                    lbl担当者名.Text = strName
                End If
            End If
        End If
        ' Set on every exit, whatever the result; the GotFocus handlers set it back to False when
        ' an enterable field is entered.
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same pattern as the staff field, but it parses as Int64, so codes beyond the Integer range
    ''' are accepted, and it uses the customer-name lookup.
    ''' </summary>
    Private Sub txt紹介者_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt紹介者.LostFocus
        Dim strName As String
        mblnERR_On = False
        If (mblnChk_Cancel = False And txt紹介者.NnsErrValue = False) Then
            Dim lngCode As Long = 0
            If Not Int64.TryParse(txt紹介者.Text, lngCode) OrElse lngCode = 0 Then
                lbl紹介者名.Text = Nothing
            Else
                strName = fncGet顧客名(lngCode).Trim
                If strName = Nothing Then
                    lbl紹介者名.Text = "顧客未登録"
                    mblnChk_Cancel = True
                    txt紹介者.Focus()
                    mblnERR_On = True
                Else
                    lbl紹介者名.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' The district name comes from fncGetSName keyed by C_Main_地区. Unlike the staff and referrer
    ''' handlers, the result is not trimmed before the blank check.
    ''' </summary>
    Private Sub txt地区_LostFocus(sender As Object, e As System.EventArgs) Handles txt地区.LostFocus
        Dim strName As String
        mblnERR_On = False
        If (mblnChk_Cancel = False And txt地区.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            If Not Int32.TryParse(txt地区.Text, lngCode) OrElse lngCode = 0 Then
                lbl地区名.Text = Nothing
            Else
                strName = fncGetSName(C_Main_地区, lngCode)
                If strName = Nothing Then
                    lbl地区名.Text = "地区未登録"
                    mblnChk_Cancel = True
                    txt地区.Focus()
                    mblnERR_On = True
                Else
                    lbl地区名.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Free codes 1 to 6 share one pattern. The unregistered message is prefixed with gstrFreeCode
    ''' at an index one lower than the field number; for example, field ３ uses gstrFreeCode(2).
    ''' </summary>
    Private Sub txt自由１_LostFocus(sender As Object, e As System.EventArgs) Handles txt自由１.LostFocus
        Dim strName As String

        mblnERR_On = False
        If (mblnChk_Cancel = False And txt自由１.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            If Not Int32.TryParse(txt自由１.Text, lngCode) OrElse lngCode = 0 Then
                lbl自由名１.Text = Nothing
            Else
                strName = fncGetSName(C_Main_自由1, lngCode)
                If strName = Nothing Then
                    lbl自由名１.Text = gstrFreeCode(0) + "未登録"
                    mblnChk_Cancel = True
                    txt自由１.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名１.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由２_LostFocus(sender As Object, e As System.EventArgs) Handles txt自由２.LostFocus
        Dim strName As String

        mblnERR_On = False
        If (mblnChk_Cancel = False And txt自由２.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            If Not Int32.TryParse(txt自由２.Text, lngCode) OrElse lngCode = 0 Then
                lbl自由名２.Text = Nothing
            Else
                strName = fncGetSName(C_Main_自由2, lngCode)
                If strName = Nothing Then
                    lbl自由名２.Text = gstrFreeCode(1) + "未登録"
                    mblnChk_Cancel = True
                    txt自由２.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名２.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由３_LostFocus(sender As Object, e As System.EventArgs) Handles txt自由３.LostFocus
        Dim strName As String

        mblnERR_On = False
        If (mblnChk_Cancel = False And txt自由３.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            If Not Int32.TryParse(txt自由３.Text, lngCode) OrElse lngCode = 0 Then
                lbl自由名３.Text = Nothing
            Else
                strName = fncGetSName(C_Main_自由3, lngCode)
                If strName = Nothing Then
                    lbl自由名３.Text = gstrFreeCode(2) + "未登録"
                    mblnChk_Cancel = True
                    txt自由３.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名３.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由４_LostFocus(sender As Object, e As System.EventArgs) Handles txt自由４.LostFocus
        Dim strName As String

        mblnERR_On = False
        If (mblnChk_Cancel = False And txt自由４.NnsErrValue = False) Then
            Dim lngCode As Integer
            If Not Int32.TryParse(txt自由４.Text, lngCode) OrElse lngCode = 0 Then
                lbl自由名４.Text = Nothing
            Else
                strName = fncGetSName(C_Main_自由4, lngCode)
                If strName = Nothing Then
                    lbl自由名４.Text = gstrFreeCode(3) + "未登録"
                    mblnChk_Cancel = True
                    txt自由４.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名４.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由５_LostFocus(sender As Object, e As System.EventArgs) Handles txt自由５.LostFocus
        Dim strName As String

        mblnERR_On = False
        If (mblnChk_Cancel = False And txt自由５.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            If Not Int32.TryParse(txt自由５.Text, lngCode) OrElse lngCode = 0 Then
                lbl自由名５.Text = Nothing
            Else
                strName = fncGetSName(C_Main_自由5, lngCode)
                If strName = Nothing Then
                    lbl自由名５.Text = gstrFreeCode(4) + "未登録"
                    mblnChk_Cancel = True
                    txt自由５.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名５.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    Private Sub txt自由６_LostFocus(sender As Object, e As System.EventArgs) Handles txt自由６.LostFocus
        Dim strName As String

        mblnERR_On = False
        If (mblnChk_Cancel = False And txt自由６.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            If Not Int32.TryParse(txt自由６.Text, lngCode) OrElse lngCode = 0 Then
                lbl自由名６.Text = Nothing
            Else
                strName = fncGetSName(C_Main_自由6, lngCode)
                If strName = Nothing Then
                    lbl自由名６.Text = gstrFreeCode(5) + "未登録"
                    mblnChk_Cancel = True
                    txt自由６.Focus()
                    mblnERR_On = True
                Else
                    lbl自由名６.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' For the card field, the unregistered message is just "未登録", with no prefix.
    ''' </summary>
    Private Sub txtご利用カード_LostFocus(sender As Object, e As System.EventArgs) Handles txtご利用カード.LostFocus
        Dim strName As String

        mblnERR_On = False
        If (mblnChk_Cancel = False And txtご利用カード.NnsErrValue = False) Then
            Dim lngCode As Integer = 0
            If Not Int32.TryParse(txtご利用カード.Text, lngCode) OrElse lngCode = 0 Then
                lblカード名.Text = Nothing
            Else
                strName = fncGetSName(C_Main_カード, lngCode)
                If strName = Nothing Then
                    lblカード名.Text = "未登録"
                    mblnChk_Cancel = True
                    txtご利用カード.Focus()
                    mblnERR_On = True
                Else
                    lblカード名.Text = strName
                End If
            End If
        End If
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Clears any selected text when a text box loses focus. There is no Handles clause, so it runs
    ''' only once it is attached to an event.
    ''' </summary>
    Private Sub subTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択解除
        DirectCast(sender, TextBox).SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Loads the new-record defaults from each item's mstrNewSet into the controls. Val returns 0
    ''' for empty or non-numeric text, so missing defaults show as 0 rather than failing.
    ''' </summary>
    Private Sub subSetDefault()

        '登録日
        txt登録日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")
        '履歴コード
        If Val(mudt項目Data(C_履歴).mstrNewSet) = 0 Then
            txt履歴コード.Text = txt顧客コード.Text
        Else
            ' "#0" drops leading zeros; for example, "00123" becomes 123 and then "123".
            txt履歴コード.Text = Format(CLng(Val(mudt項目Data(C_履歴).mstrNewSet)), "#0")
        End If
        '顧客名・属性
        txt顧客名.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim
        ' The same trimmed name default is placed into all four name boxes.
        txt顧客名属性.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim
        txt顧客名売掛.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim
        txt顧客名その他.Text = mudt項目Data(C_顧客名).mstrNewSet.Trim
        'カナ名
        txtカナ名.Text = mudt項目Data(C_カナ).mstrNewSet.Trim
        '電話番号
        txt電話番号.Text = mudt項目Data(C_電話番号).mstrNewSet.Trim
        'FAX番号
        txtFAX番号.Text = mudt項目Data(C_FAX番号).mstrNewSet.Trim
        '携帯番号
        txt携帯番号.Text = mudt項目Data(C_携帯番号).mstrNewSet.Trim
        'メールアドレス
        txtメールアドレス.Text = mudt項目Data(C_メール).mstrNewSet.Trim
        txtメールアドレス１.Text = mudt項目Data(C_メール1).mstrNewSet.Trim
        '郵便番号
        txt郵便番号.Text = mudt項目Data(C_郵便番号).mstrNewSet.Trim
        '住所１
        txt住所１.Text = mudt項目Data(C_住所1).mstrNewSet.Trim
        '住所２
        txt住所２.Text = mudt項目Data(C_住所2).mstrNewSet.Trim
        '住所３
        txt住所３.Text = mudt項目Data(C_住所3).mstrNewSet.Trim
        '親番号
        txt親番号.Text = Format(CLng(Val(mudt項目Data(C_親番号).mstrNewSet)), "#0")
        ' Unlike the LostFocus handlers, these label lookups are written without the unregistered
        ' check, so an unknown code just shows whatever the lookup returns.
        lbl親番号名.Text = fncGet顧客名(CLng(Val(mudt項目Data(C_親番号).mstrNewSet)))

        '加入店舗
        txt加入店.Text = gintIni店舗.ToString
        ' Store and staff defaults come from the gintIni店舗 and glngIni担当者 settings, not from
        ' mudt項目Data.
        lbl加入店名.Text = fncGetTenpoName(gintIni店舗)

        '担当者
        txt担当者.Text = glngIni担当者.ToString
        lbl担当者名.Text = fncGetTantoName(glngIni担当者)

        '入会日
        txt入会日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")

        '紹介者
        txt紹介者.Text = Format(CLng(Val(mudt項目Data(C_紹介者).mstrNewSet)), "#0")
        lbl紹介者名.Text = fncGet顧客名(CLng(Val(mudt項目Data(C_紹介者).mstrNewSet)))

        '買上履歴集計
        If Val(mudt項目Data(C_買上集計).mstrNewSet) = 0 Then
            chk買上履歴集計.Checked = False
        Else
            chk買上履歴集計.Checked = True
        End If
        'DM送付
        txtDM.Text = Format(mudt項目Data(C_DM送付).mstrNewSet, "0")
        'e-メール送付
        If Val(mudt項目Data(C_メール送付).mstrNewSet) = 0 Then
            chkメール送付.Checked = False
        Else
            chkメール送付.Checked = True
        End If
        '生年月日
        txt生年月日.Text = Format(CInt(Val(mudt項目Data(C_生年月日).mstrNewSet)), "0000/00/00")
        '性別
        txt性別.Text = Format(CInt(Val(mudt項目Data(C_性別).mstrNewSet)), "0")
        '婚/子/_
        txt結婚.Text = Format(CInt(Val(mudt項目Data(C_結婚).mstrNewSet)), "0")
        '職業
        txt職業.Text = Format(CLng(Val(mudt項目Data(C_職業).mstrNewSet)), "#0")
        ' The occupation label is blanked rather than looked up.
        lbl職業名.Text = Nothing
        '地区
        txt地区.Text = Format(CDec(Val(mudt項目Data(C_地区).mstrNewSet)), "#0")
        ' The code is passed through CInt, so a value outside the Integer range raises an overflow
        ' exception here.
        lbl地区名.Text = fncGetSName(C_Main_地区, CInt(Val(mudt項目Data(C_地区).mstrNewSet)))

        'ランク
        txtランク.Text = Format(CDec(Val(mudt項目Data(C_ランク).mstrNewSet)), "#0")
        '自由コード１
        txt自由１.Text = Format(CDec(Val(mudt項目Data(C_自由1).mstrNewSet)), "#0")
        lbl自由名１.Text = fncGetSName(C_Main_自由1, CInt(Val(mudt項目Data(C_自由1).mstrNewSet)))
        '自由コード２
        txt自由２.Text = Format(CDec(Val(mudt項目Data(C_自由2).mstrNewSet)), "#0")
        lbl自由名２.Text = fncGetSName(C_Main_自由2, CInt(Val(mudt項目Data(C_自由2).mstrNewSet)))
        '自由コード３
        txt自由３.Text = Format(CDec(Val(mudt項目Data(C_自由3).mstrNewSet)), "#0")
        lbl自由名３.Text = fncGetSName(C_Main_自由3, CInt(Val(mudt項目Data(C_自由3).mstrNewSet)))
        '自由コード４
        txt自由４.Text = Format(CDec(Val(mudt項目Data(C_自由4).mstrNewSet)), "#0")
        lbl自由名４.Text = fncGetSName(C_Main_自由4, CInt(Val(mudt項目Data(C_自由4).mstrNewSet)))
        '自由コード5
        txt自由５.Text = Format(CDec(Val(mudt項目Data(C_自由5).mstrNewSet)), "#0")
        lbl自由名５.Text = fncGetSName(C_Main_自由5, CInt(Val(mudt項目Data(C_自由5).mstrNewSet)))
        '自由コード6
        txt自由６.Text = Format(CDec(Val(mudt項目Data(C_自由6).mstrNewSet)), "#0")
        lbl自由名６.Text = fncGetSName(C_Main_自由6, CInt(Val(mudt項目Data(C_自由6).mstrNewSet)))
        '売掛区分
        If Val(mudt項目Data(C_売掛).mstrNewSet) = 0 Then
            chk売掛.Checked = False
        Else
            chk売掛.Checked = True
        End If
        '売掛親コード
        txt売掛親コード.Text = Format(CLng(Val(mudt項目Data(C_売掛親コード).mstrNewSet)), "#0")
        lbl売掛親名.Text = fncGet顧客名(CLng(Val(mudt項目Data(C_売掛親コード).mstrNewSet)))
        '売掛得意先コード
        txt得意先.Text = Format(CInt(Val(mudt項目Data(C_得意先).mstrNewSet)), "#0")
        '限度額
        txt限度額.Text = Format(CDec(Val(mudt項目Data(C_限度額).mstrNewSet)), "###,##0")
        '集金日１
        txt締日１.Text = Format(CInt(Val(mudt項目Data(C_締日1).mstrNewSet)), "#0")
        'サイト１
        txtサイト１.Text = Format(CInt(Val(mudt項目Data(C_サイト1).mstrNewSet)), "#0")
        '集金日２
        txt締日２.Text = Format(CInt(Val(mudt項目Data(C_締日2).mstrNewSet)), "#0")
        'サイト２
        txtサイト２.Text = Format(CInt(Val(mudt項目Data(C_サイト2).mstrNewSet)), "#0")
        '集金日３
        txt締日３.Text = Format(CInt(Val(mudt項目Data(C_締日3).mstrNewSet)), "#0")
        'サイト３
        txtサイト３.Text = Format(CInt(Val(mudt項目Data(C_サイト3).mstrNewSet)), "#0")
        '集金日４
        txt締日４.Text = Format(CInt(Val(mudt項目Data(C_締日4).mstrNewSet)), "#0")
        'サイト４
        txtサイト４.Text = Format(CInt(Val(mudt項目Data(C_サイト4).mstrNewSet)), "#0")
        '売価区分
        txt売価区分.Text = Format(CInt(Val(mudt項目Data(C_売価区分).mstrNewSet)), "0")
        '最終ﾎﾟｲﾝﾄ更新日
        txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(CInt(Val(mudt項目Data(C_最終ポイント日).mstrNewSet)), "0000/00/00")
        '最終ﾎﾟｲﾝﾄ
        txt最終ﾎﾟｲﾝﾄ.Text = Format(CInt(Val(mudt項目Data(C_最終ポイント).mstrNewSet)), "###,##0")
        '備考
        txt備考.Text = mudt項目Data(C_備考).mstrNewSet.Trim

        ' Card expiry is worked out only when adding (mint処理区分 = 新規). Changing or deleting keeps
        ' the stored value. An 8-digit yyyymmdd number formatted with "0000/00/00" gets slashes
        ' after the 4th and 6th digit, and "###,##0" turns 1234567 into "1,234,567" and 0 into
        ' "0".
        If mint処理区分 = 新規 Then
            'カード有効期限
            Dim objDate As Date = Nothing
            ' If the join date text does not parse as a date, txt有効日 keeps its previous text.
            If Date.TryParse(txt入会日.Text, objDate) Then
                txt有効日.Text = Format(objDate.AddYears(gintIniYukoYear), "yyyy/MM/dd")
            End If
        End If

    End Sub

#End Region

#Region "Focus（Enter）"

    '入会日退出時
    Private Sub txt入会日_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt入会日.LostFocus

        ' Recomputes the card expiry from the edited join date, in the same way subSetDefault
        ' does, but only for new records.
        If mint処理区分 = 新規 Then
            'カード有効期限
            Dim objDate As Date = Nothing
            If Date.TryParse(txt入会日.Text, objDate) Then
                txt有効日.Text = Format(objDate.AddYears(gintIniYukoYear), "yyyy/MM/dd")
            End If
        End If
    End Sub

    '履歴コード
    Private Sub txt履歴コード_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt履歴コード.LostFocus

        Dim lng履歴コード As Long = 0

        ' The name label is refreshed only when the text parses. Non-numeric text leaves the old
        ' name in place, and 0 is still looked up, unlike in the master-name handlers.
        If Int64.TryParse(txt履歴コード.Text, lng履歴コード) Then
            lbl履歴名前.Text = fncGet顧客名(lng履歴コード)
        End If

    End Sub

    '売掛親コード
    Private Sub txt売掛親コード_LostFocus(sender As Object, e As System.EventArgs) Handles txt売掛親コード.LostFocus

        Dim lng売掛親コード As Long = 0

        ' Same rule as for the history code: unparsable text keeps the previous parent name.
        If Int64.TryParse(txt売掛親コード.Text, lng売掛親コード) Then
            lbl売掛親名.Text = fncGet顧客名(lng売掛親コード)
        End If

    End Sub

    ''' <summary>
    ''' The control's Tag holds its index into mudt項目Data. When mintTabStop is 0, focus is pushed to
    ''' the next tab stop, moving forward, into nested containers and wrapping around.
    ''' mblnChk_Cancel is set so the LostFocus that follows skips its lookup.
    ''' </summary>
    Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        ' CInt needs a numeric Tag; a Tag that is empty or not a number throws here.
        Dim intCnt As Integer = CInt(DirectCast(sender, TextBox).Tag)

        If mudt項目Data(intCnt).mintTabStop = 0 Then
            ' Index 5 is enterable even when its mintTabStop is 0.
            If intCnt = 5 Then
                mblnEnd = False
                lblMemo1.Text = mudt項目Data(intCnt).mstrMemo1
            Else
                mblnChk_Cancel = True
                'NULLでない次のコントロールにFocusを移動
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            End If
        Else
            mblnEnd = False
            lblMemo1.Text = mudt項目Data(intCnt).mstrMemo1
        End If

    End Sub

    ''' <summary>
    ''' Same skip rule for check boxes, but with no index exception, and it leaves mblnEnd
    ''' unchanged.
    ''' </summary>
    Private Sub CheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim intCnt As Integer = CInt(DirectCast(sender, CheckBox).Tag)

        If mudt項目Data(intCnt).mintTabStop = 0 Then
            mblnChk_Cancel = True
            'NULLでない次のコントロールにFocusを移動
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Else
            lblMemo1.Text = mudt項目Data(intCnt).mstrMemo1
        End If

    End Sub

#End Region

#Region "Focus（Leave,MouseClick）"

    ''' <summary>
    ''' Runs on Leave. When the last LostFocus check failed, it exits before recording the control,
    ''' so mconCONTROL keeps its earlier value.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

        '退出時の処理はエラーチェック処理で行う

        If mblnERR_On = True Then Exit Sub

        '2度抜け対策
        mconCONTROL = Me.ActiveControl

        '選択解除
        DirectCast(sender, TextBox).SelectionLength = 0

    End Sub

    ''' <summary>
    ''' The body is empty, so attaching it to a MouseClick event has no effect.
    ''' </summary>
    Private Sub subTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

#End Region

End Class
