Imports System.Reflection

''' <summary>One test a job, through mFrmLD1001 as the program runs it (customers 7000001–7000099 of company 1).</summary>
<Collection("LD1001")>
Public Class JobTests
    ''' <summary>
    ''' Shared fixture that owns the running form; it is injected by the xUnit collection "LD1001",
    ''' so every test class in that collection drives the same form and none of them run in
    ''' parallel.
    ''' </summary>
    Private ReadOnly F As FormFixture

    Public Sub New(ByVal fixture As FormFixture)
        F = fixture
        ' xUnit creates a new instance of this class for each test, so this Reset runs before
        ' every test and each test starts from the fixture's reset screen.
        F.Reset()
    End Sub

    Private Shared Sub NewCustomer(ByVal lngCCD As Long, ByVal strNM As String, Optional ByVal intPOINT As Integer = 0)
        ' The row is deleted and then inserted, so reruns start from the same row. :p0 fills both
        ' CCD and CD, and store 1 and staff 1 are fixed, which the store-name and lookup
        ' assertions later rely on.
        Scalar(gobjCommDB, "DELETE FROM KMF WHERE KAISYA = 1 AND CCD = :p0", lngCCD)
        Scalar(gobjCommDB, "INSERT INTO KMF (KAISYA, CCD, CD, NM, KANA, TEL, TENPO, TANTO, POINT) VALUES (1, :p0, :p0, :p1, 'ｼｹﾝ', '03-7000', 1, 1, :p2)", lngCCD, strNM, intPOINT)
    End Sub

    Private Shared Function KMF(ByVal strColumn As String, ByVal lngCCD As Long) As Object
        ' The column name is concatenated into the SQL, so only literal column names from these
        ' tests are passed. The tests treat a Nothing result as meaning the row is gone (see the
        ' erase test).
        Return Scalar(gobjCommDB, "SELECT " & strColumn & " FROM KMF WHERE KAISYA = 1 AND CCD = :p0", lngCCD)
    End Function

    Private Function Text(ByVal strName As String) As String
        Dim strText As String = Nothing
        ' The text is read inside F.Run and handed out through the captured local. Callers get
        ' Nothing only if the lambda never assigned it.
        F.Run(Sub() strText = F.Field(strName).Text)
        Return strText
    End Function

    Private Shared Sub OK(ByVal frm As Form)
        ' A dialog without an AcceptButton casts to Nothing, so PerformClick throws
        ' NullReferenceException; every dialog answered through OK must define one.
        CType(frm.AcceptButton, Button).PerformClick()
    End Sub

    Private Shared Sub Choose(ByVal frm As Form, ByVal strCode As String)
        ' Single throws unless the dialog has exactly one ListView, and First throws when no row's
        ' text equals strCode, so a missing master row fails the test here.
        Dim lvw As ListView = frm.Controls.OfType(Of ListView)().Single()
        lvw.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = strCode).Selected = True
        OK(frm)
    End Sub

    <Fact>
    Public Sub StaffKeySignsInWithThePassword()
        ' The two pairs of answers feed one Shift+F1 sign-in: staff 2 with the wrong password
        ' 9999, which is refused, then staff 2 again with 1234.
        F.Answer(Of frmMASTER_GET.mfrmMASTER_GET)(Sub(frm) Choose(frm, "2"))
        F.Answer(Of cls共通.mFrmPassWord)(Sub(frm)
                                             frm.Controls.OfType(Of TextBox)().Single().Text = "9999"
                                             OK(frm)
                                         End Sub)
        F.Answer(Of frmMASTER_GET.mfrmMASTER_GET)(Sub(frm) Choose(frm, "2"))
        F.Answer(Of cls共通.mFrmPassWord)(Sub(frm)
                                             frm.Controls.OfType(Of TextBox)().Single().Text = "1234"
                                             OK(frm)
                                         End Sub)
        F.Press(Keys.F1, True)
        ' After the refused try, the name shown in header slot 9 and glngIni担当者 must both be staff
        ' 2's.
        Assert.Contains("パスワードが違います。", F.Messages)
        Assert.Equal("佐藤 花子", F.Form.CntHP.mcntHP_NAME(9))
        Assert.Equal(2L, glngIni担当者)
        ' No password reply is queued for staff 1, so this sign-in is expected to finish on the
        ' lookup choice alone.
        F.Answer(Of frmMASTER_GET.mfrmMASTER_GET)(Sub(frm) Choose(frm, "1"))
        F.Press(Keys.F1, True)
        Assert.Equal("山田 太郎", F.Form.CntHP.mcntHP_NAME(9))
    End Sub

    <Fact>
    Public Sub ModeKeysSetTheMode()
        ' Each mode key sets the mode label; F5 is expected to blank it.
        For Each objCase In {Tuple.Create(Keys.F6, "[ 新規処理 ]"), Tuple.Create(Keys.F7, "[ 変更処理 ]"), Tuple.Create(Keys.F8, "[ 削除処理 ]"), Tuple.Create(Keys.F5, "")}
            F.Press(objCase.Item1)
            Assert.Equal(objCase.Item2, Text("lbl処理区分"))
        Next
    End Sub

    <Fact>
    Public Sub CodeEntryShowsTheCustomerOrNewDefaults()
        ' An existing code puts the screen in change mode, while a missing one puts it in new mode
        ' with the system date shown as "0000/00/00" (20260401 → "2026/04/01") and store 1's name.
        NewCustomer(7000002, "既存 花子")
        F.Type("txt顧客コード", "7000002")
        Assert.Equal("既存 花子", Text("txt顧客名"))
        Assert.Equal("[ 変更処理 ]", Text("lbl処理区分"))
        F.Press(Keys.F3)
        Scalar(gobjCommDB, "DELETE FROM KMF WHERE KAISYA = 1 AND CCD = 7000003")
        F.Type("txt顧客コード", "7000003")
        Assert.Equal("[ 新規処理 ]", Text("lbl処理区分"))
        Assert.Equal(Format(gobjCommDB.mintSYSDATE, "0000/00/00"), Text("txt登録日"))
        Assert.Equal("本店", Text("lbl加入店名"))
        F.Press(Keys.F3)
        ' A scanned label, such as 2000070000021 for 7000002, must be reduced back to the 7-digit
        ' customer code before the lookup.
        F.Type("txt顧客コード", Label(7000002))
        Assert.Equal("7000002", Text("txt顧客コード"))
        Assert.Equal("既存 花子", Text("txt顧客名"))
        F.Press(Keys.F3)
        ' Subtracting 1 changes only the last digit (…021 → …020), so the code is otherwise valid
        ' and only the check digit fails.
        F.Type("txt顧客コード", Label(7000002) - 1)
        Assert.Equal("チェックディジットエラーです。", F.Form.CntFP.mcntFPstrMsg)
    End Sub

    <Fact>
    Public Sub CodeEntryRejectsACodeTheModeCannotTake()
        NewCustomer(7000002, "既存 花子")
        Scalar(gobjCommDB, "DELETE FROM KMF WHERE KAISYA = 1 AND CCD = 7000003")
        ' New mode (F6) refuses a code that is already on file, and delete mode (F8) refuses a
        ' missing one. Both messages arrive in this order and the code box is emptied.
        F.Press(Keys.F6)
        F.Type("txt顧客コード", "7000002")
        F.Press(Keys.F8)
        F.Type("txt顧客コード", "7000003")
        Assert.Equal({"顧客コード 7000002 は既に登録されています。", "顧客コード 7000003 は登録されていません。"}, F.Messages)
        Assert.Equal("", Text("txt顧客コード"))
    End Sub

    'ラベル：20＋顧客コード10桁＋チェックディジット
    Private Shared Function Label(ByVal lngCCD As Long) As Long
        ' "20" plus the code padded to 10 digits gives 12 digits, e.g. 7000002 → "200007000002".
        Dim str12 As String = "20" & Format(lngCCD, "0000000000")
        Dim intSum As Integer = 0
        For i As Integer = 0 To 11
            ' Weights alternate 1,3,1,3… from the left, as in an EAN-13 check digit. For
            ' 200007000002: 2·1 + 7·3 + 2·3 = 29.
            intSum += CInt(str12(i).ToString()) * If(i Mod 2 = 0, 1, 3)
        Next
        ' With a sum of 29 the digit is (10 − 9) Mod 10 = 1, giving 2000070000021. The outer Mod
        ' turns a sum ending in 0 into digit 0 rather than 10.
        Return CLng(str12 & ((10 - intSum Mod 10) Mod 10))
    End Function

    <Fact>
    Public Sub NewCustomerIsRegistered()
        ' SKMF is cleared as well, so the count below sees only the queue row written by this
        ' registration.
        Scalar(gobjCommDB, "DELETE FROM KMF WHERE KAISYA = 1 AND CCD = 7000001")
        Scalar(gobjCommDB, "DELETE FROM SKMF WHERE KAISYA = 1 AND CCD = 7000001")
        F.Press(Keys.F6)
        F.Type("txt顧客コード", "7000001")
        F.Type("txt顧客名", "新規 太郎")
        F.Press(Keys.F12)
        Assert.Equal("新規 太郎", KMF("NM", 7000001))
        Assert.Equal("顧客コード : 7000001を登録しました。", F.Form.CntFP.mcntFPstrMsg)
        ' Registering is expected to queue exactly one SKMF row of KIND 1 for the customer.
        Assert.Equal(1L, Scalar(gobjCommDB, "SELECT COUNT(*) FROM SKMF WHERE KAISYA = 1 AND CCD = 7000001 AND KIND = 1"))
    End Sub

    <Fact>
    Public Sub ChangeIsSaved()
        ' No mode key is pressed: typing an existing code is what selects change mode here. After
        ' the save the screen is cleared, which the empty name box confirms.
        NewCustomer(7000004, "変更前")
        F.Type("txt顧客コード", "7000004")
        F.Type("txt顧客名", "変更後")
        F.Press(Keys.F12)
        Assert.Equal("変更後", KMF("NM", 7000004))
        Assert.Equal("", Text("txt顧客名"))
    End Sub

    <Fact>
    Public Sub DeleteStampsTheDeleteDate()
        ' Delete mode keeps the row and only stamps DELDATE with the system date.
        NewCustomer(7000005, "削除 一郎")
        F.Press(Keys.F8)
        F.Type("txt顧客コード", "7000005")
        F.Press(Keys.F12)
        Assert.Equal(gobjCommDB.mintSYSDATE, KMF("DELDATE", 7000005))
    End Sub

    <Fact>
    Public Sub EraseRemovesTheCustomer()
        NewCustomer(7000006, "消去 一郎")
        F.Press(Keys.F8)
        ' F8 followed by Shift+F8 reaches erase mode. Erasing removes the row entirely, so the
        ' column read comes back Nothing.
        F.Press(Keys.F8, True)
        Assert.Equal("[ 消去処理 ]", Text("lbl処理区分"))
        F.Type("txt顧客コード", "7000006")
        F.Press(Keys.F12)
        Assert.Null(KMF("NM", 7000006))
        ' Exactly two messages are expected over the whole erase.
        Assert.Equal(2, F.Messages.Count)
    End Sub

    <Fact>
    Public Sub AutoNumberingTakesTheNextCode()
        ' MAX(CCD) is read before F2, so the test assumes no other company-1 customer is added in
        ' between.
        Dim lngLast As Long = CLng(Scalar(gobjCommDB, "SELECT MAX(CCD) FROM KMF WHERE KAISYA = 1"))
        F.Press(Keys.F6)
        F.Press(Keys.F2)
        Assert.Equal(CStr(lngLast + 1), Text("txt顧客コード"))
        Assert.Equal("[ 新規処理 ]", Text("lbl処理区分"))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheScreen()
        NewCustomer(7000002, "既存 花子")
        F.Type("txt顧客コード", "7000002")
        ' F3 must empty the boxes and re-enable the code box so that another code can be typed.
        F.Press(Keys.F3)
        Assert.Equal("", Text("txt顧客名"))
        Assert.Equal("", Text("txt顧客コード"))
        Assert.True(F.Field("txt顧客コード").Enabled)
    End Sub

    <Fact>
    Public Sub OutputWritesTheCustomersToCsv()
        NewCustomer(7000010, "出力 一郎")
        Dim strDir As String = IO.Path.Combine(gobjCommDB.mstrPATH, gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH)
        ' The output folder is removed first, so GetFiles(...).Single() below finds only the file
        ' this run writes.
        If IO.Directory.Exists(strDir) Then IO.Directory.Delete(strDir, True)
        F.Answer(Of FrmKMF_Out.mFrmKMF_Out)(Sub(frm)
                                                frm.Controls("txtFrom").Text = "7000010"
                                                frm.Controls("txtTo").Text = "7000010"
                                                OK(frm)
                                            End Sub)
        F.Press(Keys.F9)
        ' The CSV is read as Shift_JIS. The name is expected inside double quotes.
        Dim strCsv As String = IO.File.ReadAllText(IO.Directory.GetFiles(strDir).Single(), System.Text.Encoding.GetEncoding("shift_jis"))
        Assert.Contains("""出力 一郎""", strCsv)
    End Sub

    'each field filled to the length its designer accepts, saved and shown again on the next F10
    <Fact>
    Public Sub DetailNotesAreSaved()
        ' KMFLID is cleared, so the first F10 opens an empty detail dialog and the first save is
        ' an insert.
        NewCustomer(7000011, "詳細 一郎")
        Scalar(gobjCommDB, "DELETE FROM KMFLID WHERE KAISYA = 1 AND CD = 7000011")
        F.Type("txt顧客コード", "7000011")
        Dim lstSaved As New List(Of String)
        Dim lstShown As New List(Of String)
        F.Answer(Of FrmLD1101_詳細)(Sub(frm)
                                      frm.txtTEXT1.Text = "来店時に連絡"
                                      For Each txt In {frm.txtTEXT2, frm.txtTEXT3, frm.txtTEXT4, frm.txtTEXT5, frm.txtTEXT6}
                                          ' Half-width katakana repeated up to each box's
                                          ' MaxLength tests the longest value the dialog accepts.
                                          txt.Text = New String("ｱ"c, txt.MaxLength)
                                      Next
                                      lstSaved.AddRange({frm.txtTEXT1.Text, frm.txtTEXT2.Text, frm.txtTEXT3.Text, frm.txtTEXT4.Text, frm.txtTEXT5.Text, frm.txtTEXT6.Text})
                                      ' Function key 12 on the dialog's key panel saves and closes
                                      ' it.
                                      frm.CntFP.cntFkey_Down_Chk(12)
                                  End Sub)
        F.Press(Keys.F10)
        Assert.Equal("来店時に連絡", Scalar(gobjCommDB, "SELECT TEXT1 FROM KMFLID WHERE KAISYA = 1 AND CD = 7000011"))
        F.Answer(Of FrmLD1101_詳細)(Sub(frm)
                                      lstShown.AddRange({frm.txtTEXT1.Text, frm.txtTEXT2.Text, frm.txtTEXT3.Text, frm.txtTEXT4.Text, frm.txtTEXT5.Text, frm.txtTEXT6.Text})
                                      ' This second visit only records what the dialog shows, then
                                      ' presses the dialog's key 1.
                                      frm.CntFP.cntFkey_Down_Chk(1)
                                  End Sub)
        F.Press(Keys.F10)
        Assert.Equal(lstSaved, lstShown)
        'a save whose insert fails (a text longer than its column) keeps the notes stored before
        F.Answer(Of FrmLD1101_詳細)(Sub(frm)
                                      ' TextBox.MaxLength limits only typing, not assigning Text
                                      ' in code, so one character more than the column holds
                                      ' reaches the save and makes its insert fail.
                                      frm.txtTEXT1.Text = New String("ｲ"c, frm.txtTEXT1.MaxLength + 1)
                                      frm.CntFP.cntFkey_Down_Chk(12)
                                  End Sub)
        F.Press(Keys.F10)
        Assert.Equal("来店時に連絡", Scalar(gobjCommDB, "SELECT TEXT1 FROM KMFLID WHERE KAISYA = 1 AND CD = 7000011"))
    End Sub

    <Fact>
    Public Sub SearchLoadsTheChosenCustomer()
        NewCustomer(7000012, "検索 花子")
        ' The search dialog is filled through its first TextBox and buttons captioned 検索 and OK,
        ' so this depends on those captions.
        F.Answer(Of Frm顧客検索.mFrm顧客検索)(Sub(frm)
                                            frm.Controls.OfType(Of TextBox)().First().Text = "検索 花子"
                                            frm.Controls.OfType(Of Button)().First(Function(b) b.Text = "検索").PerformClick()
                                            frm.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                        End Sub)
        F.Press(Keys.F11)
        Assert.Equal("7000012", Text("txt顧客コード"))
        Assert.Equal("検索 花子", Text("txt顧客名"))
    End Sub

    <Fact>
    Public Sub MigrationMovesTheCustomerAndConvertsPoints()
        ' The old customer holds 600 points, and 7000014 is cleared so that F6 accepts it as a new
        ' code.
        NewCustomer(7000013, "移行 一郎", 600)
        Scalar(gobjCommDB, "DELETE FROM KMF WHERE KAISYA = 1 AND CCD = 7000014")
        F.Press(Keys.F6)
        F.Type("txt顧客コード", "7000014")
        ' In new mode, F11's search picks the customer to move. The point dialog that follows
        ' converts the 600 points, and the box must show 60.
        F.Answer(Of Frm顧客検索.mFrm顧客検索)(Sub(frm)
                                            frm.Controls.OfType(Of TextBox)().First().Text = "移行 一郎"
                                            frm.Controls.OfType(Of Button)().First(Function(b) b.Text = "検索").PerformClick()
                                            frm.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                        End Sub)
        F.Answer(Of FrmLD1001_POINT_Chg)(Sub(frm)
                                             frm.cmd換算.PerformClick()
                                             OK(frm)
                                         End Sub)
        F.Press(Keys.F11)
        Assert.Equal("60", Text("txt最終ﾎﾟｲﾝﾄ"))
        ' Saving registers the new code under the old name with 60 points, stamps the old row as
        ' deleted and sets its points to 0.
        F.Press(Keys.F12)
        Assert.Equal("移行 一郎", KMF("NM", 7000014))
        Assert.Equal(60, KMF("POINT", 7000014))
        Assert.Equal(gobjCommDB.mintSYSDATE, KMF("DELDATE", 7000013))
        Assert.Equal(0, KMF("POINT", 7000013))
    End Sub

    <Fact>
    Public Sub UnknownPostalCodeIsRegistered()
        ' The postal code is removed from ZIPMF so that typing it raises the unregistered message.
        Scalar(gobjCommDB, "DELETE FROM ZIPMF WHERE CD = 1000009")
        Scalar(gobjCommDB, "DELETE FROM KMF WHERE KAISYA = 1 AND CCD = 7000015")
        F.Press(Keys.F6)
        F.Type("txt顧客コード", "7000015")
        F.Type("txt郵便番号", "1000009")
        Assert.Contains("郵便番号は未登録です。", F.Messages)
        ' Shift+F3 opens the postal registration dialog. Its first TextBox is taken as the
        ' address, which is stored in ZIPMF.NM1 and copied into 住所１.
        F.Answer(Of MT1060.frmMT1060)(Sub(frm)
                                          frm.Controls.OfType(Of TextBox)().First().Text = "東京都千代田区"
                                          OK(frm)
                                      End Sub)
        F.Press(Keys.F3, True)
        Assert.Equal("東京都千代田区", Scalar(gobjCommDB, "SELECT NM1 FROM ZIPMF WHERE CD = 1000009"))
        Assert.Equal("東京都千代田区", Text("txt住所１"))
    End Sub

    <Fact>
    Public Sub SettingsChangeTheStartMode()
        ' Shift+F5 opens the settings. Choosing index 1 stores "1" as XmlメンテMode, so the F3 clear
        ' after it starts in new mode.
        F.Answer(Of FrmLD1001_設定)(Sub(frm)
                                      frm.cmbメンテMode.SelectedIndex = 1
                                      OK(frm)
                                  End Sub)
        F.Press(Keys.F5, True)
        Assert.Equal("1", gobjCommDB.Xml初期設定.XmlメンテMode)
        F.Press(Keys.F3)
        Assert.Equal("[ 新規処理 ]", Text("lbl処理区分"))
        ' The setting is put back to index 0 so that later tests, which share the form, start in
        ' the default mode.
        F.Answer(Of FrmLD1001_設定)(Sub(frm)
                                      frm.cmbメンテMode.SelectedIndex = 0
                                      OK(frm)
                                  End Sub)
        F.Press(Keys.F5, True)
        Assert.Equal(0, gintIniメンテMode)
    End Sub

    <Fact>
    Public Sub PointChangeIsSavedWithItsHistory()
        ' The history row's DATA7 is the new total minus the old one: 150 − 120 = 30.
        NewCustomer(7000016, "ポイント 一郎", 120)
        Scalar(gobjCommDB, "DELETE FROM URTZ WHERE KAISYA = 1 AND CCD = 7000016")
        F.Type("txt顧客コード", "7000016")
        F.Answer(Of FrmLD1001_POINT_Chg)(Sub(frm)
                                             frm.txt新ポイント.Text = "150"
                                             OK(frm)
                                         End Sub)
        F.Press(Keys.F10, True)
        F.Press(Keys.F12)
        Assert.Equal(150, KMF("POINT", 7000016))
        Assert.Equal(30D, CDec(Scalar(gobjCommDB, "SELECT DATA7 FROM URTZ WHERE KAISYA = 1 AND CCD = 7000016")))
        'Enter on the empty new-point box keeps the dialog open and changes nothing
        Dim blnOpen As Boolean
        F.Type("txt顧客コード", "7000016")
        ' OK with the new-point box empty must leave the dialog open. Cancel then closes it, and
        ' the shown points stay at the 150 saved above.
        F.Answer(Of FrmLD1001_POINT_Chg)(Sub(frm)
                                             OK(frm)
                                             blnOpen = frm.Visible
                                             frm.cmdCancel.PerformClick()
                                         End Sub)
        F.Press(Keys.F10, True)
        Assert.True(blnOpen)
        Assert.Equal("150", Text("txt最終ﾎﾟｲﾝﾄ"))
    End Sub

    'Shift+F10 converts the points typed in the dialog by MAIN 74 (100P → 10, 500P → 60, 1000P → 150; under 100 → 0)
    <Fact>
    Public Sub PointConversionConvertsTheTypedPoints()
        ' Each case gives stored points, the text typed into the dialog (with a thousands
        ' separator for 1,200) and the converted result: 120 → 10, 1200 → 150, 50 → 0.
        For Each objCase In {Tuple.Create(120, "120", 10), Tuple.Create(1200, "1,200", 150), Tuple.Create(50, "50", 0)}
            ' The customer and its history are reset on every pass, so each case is checked on its
            ' own.
            NewCustomer(7000021, "換算 一郎", objCase.Item1)
            Scalar(gobjCommDB, "DELETE FROM URTZ WHERE KAISYA = 1 AND CCD = 7000021")
            F.Type("txt顧客コード", "7000021")
            F.Answer(Of FrmLD1001_POINT_Chg)(Sub(frm)
                                                 frm.txt変更前ポイント.Text = objCase.Item2
                                                 frm.cmd換算.PerformClick()
                                                 OK(frm)
                                             End Sub)
            F.Press(Keys.F10, True)
            F.Press(Keys.F12)
            Assert.Equal(objCase.Item3, KMF("POINT", 7000021))
            ' DATA7 is converted minus old: 10 − 120 = −110, 150 − 1200 = −1050, 0 − 50 = −50.
            Assert.Equal(CDec(objCase.Item3 - objCase.Item1), CDec(Scalar(gobjCommDB, "SELECT DATA7 FROM URTZ WHERE KAISYA = 1 AND CCD = 7000021")))
        Next
    End Sub

    'F12 while a field refuses its value: the field's check is shown and nothing is saved
    <Fact>
    Public Sub KeyIsNotPressedPastARefusedField()
        NewCustomer(7000022, "拒否 一郎", 120)
        Scalar(gobjCommDB, "DELETE FROM URTZ WHERE KAISYA = 1 AND CCD = 7000022")
        F.Type("txt顧客コード", "7000022")
        ' "ab" in 自由２ is refused with its 0-9999 range message. The box is then emptied so that
        ' the next refusal comes from the points box alone.
        F.Type("txt自由２", "ab", Keys.F12)
        F.Type("txt自由２", "")
        F.Type("txt最終ﾎﾟｲﾝﾄ", "-5", Keys.F12)
        ' Both range checks must show in order, and neither F12 may save: the points stay at 120
        ' and no history row exists.
        Assert.Equal({"入力は 0-9999 です。", "入力は 0-999999999 です。"}, F.Messages)
        Assert.Equal(120, KMF("POINT", 7000022))
        Assert.Null(Scalar(gobjCommDB, "SELECT DATA7 FROM URTZ WHERE KAISYA = 1 AND CCD = 7000022"))
    End Sub

    <Fact>
    Public Sub StoreDmIsRecorded()
        NewCustomer(7000017, "ＤＭ 一郎")
        ' TDMF is cleared. Shift+F11 opens the DM dialog, and its single CheckBox sets DMFLG to 1
        ' for store 1.
        Scalar(gobjCommDB, "DELETE FROM TDMF WHERE KAISYA = 1 AND KYAKU = 7000017")
        F.Type("txt顧客コード", "7000017")
        F.Answer(Of MT1010.mFrmMT1010)(Sub(frm)
                                           frm.Controls.OfType(Of CheckBox)().Single().Checked = True
                                           OK(frm)
                                       End Sub)
        F.Press(Keys.F11, True)
        Assert.Equal(1, Scalar(gobjCommDB, "SELECT DMFLG FROM TDMF WHERE KAISYA = 1 AND TENPO = 1 AND KYAKU = 7000017"))
    End Sub

    <Fact>
    Public Sub HomeKeyLooksUpTheField()
        NewCustomer(7000018, "参照 一郎")
        ' Home on a focused box opens the lookup for that box. Each reply is queued before
        ' focusing and pressing Home.
        F.Answer(Of frmMASTER_GET.mfrmMASTER_GET)(Sub(frm) Choose(frm, "7000018"))
        F.Run(Sub() F.Field("txt顧客コード").Focus())
        F.Press(Keys.Home)
        Assert.Equal("7000018", Text("txt顧客コード"))
        Assert.Equal("参照 一郎", Text("txt顧客名"))
        F.Press(Keys.F3)
        F.Type("txt顧客コード", "7000018")
        F.Answer(Of frmMASTER_GET.mfrmMASTER_GET)(Sub(frm) Choose(frm, "2"))
        F.Run(Sub() F.Field("txt加入店").Focus())
        F.Press(Keys.Home)
        Assert.Equal("2", Text("txt加入店"))
        Assert.Equal("駅前店", Text("lbl加入店名"))
        F.Answer(Of frmMASTER_GET.mfrmMASTER_GET)(Sub(frm) Choose(frm, "1500001"))
        F.Run(Sub() F.Field("txt郵便番号").Focus())
        F.Press(Keys.Home)
        ' A chosen postal code is shown with a hyphen, 1500001 → "150-0001", and is saved that way
        ' together with the looked-up address.
        Assert.Equal("150-0001", Text("txt郵便番号"))
        F.Press(Keys.F12)
        Assert.Equal("150-0001", KMF("ZIPCD", 7000018))
        Assert.Equal("東京都渋谷区", KMF("ADDR1", 7000018))
    End Sub

    'the layout run again under a level above the items' hides each item with its label
    <Fact>
    Public Sub ScreenLayoutFollowsTheLevels()
        NewCustomer(7000024, "段階 一郎")
        F.Type("txt顧客コード", "7000024")
        F.Type("txt預りポイント", "0")
        ' The private layout method is called through reflection so that it can be rerun after the
        ' level globals change.
        Dim subSet As MethodInfo = GetType(mFrmLD1001).GetMethod("sub画面項目セット処理", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim intLevel() As Integer = {gintIni端末Level, gintIni担当Level}
        Dim lstShown As New List(Of Boolean)
        Try
            gintIni端末Level = 2
            gintIni担当Level = 2
            F.Run(Sub()
                      ' Visibility is read inside the same F.Run, after the layout has been redone
                      ' at level 2.
                      subSet.Invoke(F.Form, Nothing)
                      For Each strName In {"lbl預りポイント", "lblご利用カード"}
                          lstShown.Add(F.Field(strName).Visible)
                      Next
                  End Sub)
        Finally
            ' The Finally restores both levels and reruns the layout, so later tests see the
            ' normal screen even when this one fails.
            gintIni端末Level = intLevel(0)
            gintIni担当Level = intLevel(1)
            F.Run(Sub() subSet.Invoke(F.Form, Nothing))
        End Try
        Assert.Equal({False, False}, lstShown)
    End Sub

    <Fact>
    Public Sub LeavingFieldsFillsNamesAddressExpiryAndKana()
        Scalar(gobjCommDB, "DELETE FROM KMF WHERE KAISYA = 1 AND CCD = 7000019")
        F.Press(Keys.F6)
        F.Type("txt顧客コード", "7000019")
        F.Run(Sub()
                  F.Field("txt顧客名").Focus()
                  F.Field("txt顧客名").Text = "山田"
                  ' The protected OnKeyPress is invoked through reflection to feed the name box
                  ' the keystrokes や and ま, from which the kana box is expected to fill as ﾔﾏ.
                  Dim raise As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
                  raise.Invoke(F.Field("txt顧客名"), {New KeyPressEventArgs("や"c)})
                  raise.Invoke(F.Field("txt顧客名"), {New KeyPressEventArgs("ま"c)})
              End Sub)
        Assert.Equal("ﾔﾏ", Text("txtカナ名"))
        F.Type("txt郵便番号", "1000001")
        Assert.Equal("東京都千代田区", Text("txt住所１"))
        F.Type("txt入会日", "2026/04/01")
        ' The expiry date is the join date plus gintIniYukoYear years, formatted yyyy/MM/dd.
        Assert.Equal(Format(New Date(2026, 4, 1).AddYears(gintIniYukoYear), "yyyy/MM/dd"), Text("txt有効日"))
        F.Type("txt地区", "9")
        ' An unknown district code shows the placeholder name instead of being refused.
        Assert.Equal("地区未登録", Text("lbl地区名"))
        F.Type("txt地区", "1")
        Assert.Equal("東地区", Text("lbl地区名"))
    End Sub
End Class
