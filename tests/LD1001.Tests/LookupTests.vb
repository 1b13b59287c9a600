Imports System.Linq

Public Class LookupTests
    ''' <summary>
    ''' Runs one customer-label conversion on a fresh mClsＪＡＮ管理 and folds the outcome into one
    ''' string. Success gives "OK " plus mlngOutJAN and failure gives "NG " plus mintErr_CD, so each
    ''' assertion compares a single value. blnCheck and intLabel default to the checked,
    ''' label-code-20 case the tests mostly use.
    ''' </summary>
    Friend Shared Function Jan(ByVal lngIn As Long, Optional ByVal blnCheck As Boolean = True, Optional ByVal intLabel As Integer = 20) As String
        Dim objJAN As New cls共通.mClsＪＡＮ管理 With {.mblnJAN_Check = blnCheck, .mlngInJAN = lngIn, .mintKYAKU_Label_CD = intLabel}
        Return If(objJAN.Fnc顧客ラベル処理(), "OK " & objJAN.mlngOutJAN, "NG " & objJAN.mintErr_CD)
    End Function

    ''' <summary>
    ''' Flattens a ListView into one string, with subitem texts joined by ":" within a row and rows
    ''' joined by "|". An empty last column still adds its colon, which is why expected rows read
    ''' like "2:店2:".
    ''' </summary>
    Private Shared Function Rows(ByVal lvw As ListView) As String
        Return String.Join("|", lvw.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join(":", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))))
    End Function

    'label code 20: 20 + 0000012345 + check digit 5
    <Fact>
    Public Sub CustomerLabelGivesTheCodeBetweenPrefixAndCheckDigit()
        ' A bare code comes back as it is. The check digit 5 comes from weights 1,3,1,3… over
        ' 200000012345: 2+3+2+9+4+15 = 35, and 10 - 5 = 5.
        Assert.Equal("OK 12345", Jan(12345))
        Assert.Equal("OK 12345", Jan(2000000123455))
        ' With the check switched off, or with label code 0, the whole 13-digit value comes back
        ' unchanged instead of the embedded code.
        Assert.Equal("OK 2000000123455", Jan(2000000123455, blnCheck:=False))
        Assert.Equal("OK 2000000123455", Jan(2000000123455, intLabel:=0))
    End Sub

    <Fact>
    Public Sub CustomerLabelErrors()
        ' This has the same digits as the valid code except the check digit, and gives error 2.
        ' 4900000123456 has a correct check digit (4+27+33 = 64, so 6) but not the 20 prefix, and
        ' gives 3.
        Assert.Equal("NG 2", Jan(2000000123454))
        Assert.Equal("NG 3", Jan(4900000123456))
        ' Inputs of 11 and 14 digits give 1, and zero gives 4.
        Assert.Equal("NG 1", Jan(12345678901))
        Assert.Equal("NG 1", Jan(12345678901234))
        Assert.Equal("NG 4", Jan(0))
    End Sub

    <Fact>
    Public Sub PasswordDialogReturnsWhatWasTyped()
        Using frm As New cls共通.mFrmPassWord
            frm.Show()
            ' The dialog must hold exactly one TextBox, since Single throws otherwise.
            frm.Controls.OfType(Of TextBox)().Single().Text = "1234"
            CType(frm.AcceptButton, Button).PerformClick()
            Assert.Equal(1234, frm.mintPassWord)
            frm.Hide()
            ' Reopening the same instance and cancelling must reset mintPassWord to 0 rather than
            ' keep the 1234 from the previous OK.
            frm.Show()
            CType(frm.CancelButton, Button).PerformClick()
            Assert.Equal(0, frm.mintPassWord)
        End Using
    End Sub

    'each master lists company 84's rows (postal codes: all companies) within the range 2..3
    <Fact>
    Public Sub MasterLookupListsEachMasterWithinTheRange()
        Dim objCommDB = NewCommDB()
        ' The cleanup runs before the inserts, so rows left by an interrupted run cannot collide,
        ' and again in Finally. ZIPMF has no company column, so its test rows are removed by their
        ' code range.
        Dim strClean As String = "DELETE FROM TENPO WHERE KAISYA = 84; DELETE FROM TANTO WHERE KAISYA = 84; DELETE FROM SNAME WHERE KAISYA = 84; " &
            "DELETE FROM KMF WHERE KAISYA = 84; DELETE FROM ZIPMF WHERE CD BETWEEN 9984001 AND 9984003"
        Scalar(objCommDB, strClean)
        Scalar(objCommDB, "INSERT INTO TENPO (KAISYA, CD, NM) VALUES (84, 1, '店1'), (84, 2, '店2'), (84, 3, '店3'); " &
            "INSERT INTO TANTO (KAISYA, CD, NM) VALUES (84, 1, '担1'), (84, 2, '担2'), (84, 3, '担3'); " &
            "INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (84, 90, 1, '地1'), (84, 90, 2, '地2'), (84, 90, 3, '地3'), (84, 91, 2, '自2'); " &
            "INSERT INTO KMF (KAISYA, CCD, NM) VALUES (84, 1, '客1'), (84, 2, '客2'), (84, 3, '客3'); " &
            "INSERT INTO ZIPMF (CD, NM1, NM2) VALUES (9984001, '県1', '町1'), (9984002, '県2', '町2'), (9984003, '県3', '町3')")
        Try
            ' Each case is (master, sub, range start) with its expected rows. The range is
            ' start..start+1, so row 1 must stay out. For master 15 the sub value 90 selects
            ' SNAME's MAIN, which keeps the MAIN 91 row out.
            For Each objCase In {({12, 0, 2}, "2:店2:|3:店3:"), ({13, 0, 9984002}, "9984002:県2:町2|9984003:県3:町3"),
                                 ({14, 0, 2}, "2:担2:|3:担3:"), ({15, 90, 2}, "2:地2:|3:地3:"), ({22, 0, 2}, "2:客2:|3:客3:")}
                Using frm As New frmMASTER_GET.mfrmMASTER_GET With {.mobjCmn = objCommDB, .mcnnMate = objCommDB.mcnnMate, .mintInKaisya = 84,
                        .mintInMaster = objCase.Item1(0), .mintInMasterSub = objCase.Item1(1), .mlngInCond1_From = objCase.Item1(2), .mlngInCond1_To = objCase.Item1(2) + 1}
                    frm.Show()
                    Assert.Equal(objCase.Item2, Rows(frm.Controls.OfType(Of ListView)().Single()))
                End Using
            Next
        Finally
            Scalar(objCommDB, strClean)
        End Try
    End Sub

    'Home on the postal code: the condition row narrows the list, OK returns the row, Cancel nothing (sample rows)
    <Fact>
    Public Sub MasterLookupReturnsTheChosenRowOrNothing()
        Dim objCommDB = NewCommDB()
        Using frm As New frmMASTER_GET.mfrmMASTER_GET With {.mobjCmn = objCommDB, .mcnnMate = objCommDB.mcnnMate, .mintInKaisya = 1, .mintInMaster = 13,
                .mblnInCond1_Flag = True, .mstrInCond1_Name = "郵便番号:", .mlngInCond1_From = 0, .mlngInCond1_To = 9999999}
            frm.Show()
            ' These are the visible text boxes inside panels. The first two take the condition
            ' row's from and to values, both set to 1500001 to narrow the list to one postal code.
            Dim txt = frm.Controls.OfType(Of Panel)().SelectMany(Function(p) p.Controls.OfType(Of TextBox)()).Where(Function(t) t.Visible).ToArray()
            txt(0).Text = "1500001"
            txt(1).Text = "1500001"
            frm.Controls.OfType(Of Panel)().SelectMany(Function(p) p.Controls.OfType(Of Button)()).First(Function(b) b.Text = "検索").PerformClick()
            ' Accepting after the narrowed search sets mblnOutFlag and returns the code and both
            ' name columns of that row.
            CType(frm.AcceptButton, Button).PerformClick()
            Assert.True(frm.mblnOutFlag)
            Assert.Equal("1500001 東京都渋谷区 神宮前", frm.mlngOutCD & " " & frm.mstrOutNM & " " & frm.mstrOutNM2)
        End Using
        ' Cancelling without choosing a row leaves mblnOutFlag False.
        Using frm As New frmMASTER_GET.mfrmMASTER_GET With {.mobjCmn = objCommDB, .mcnnMate = objCommDB.mcnnMate, .mintInKaisya = 1, .mintInMaster = 12, .mlngInCond1_To = 99999}
            frm.Show()
            CType(frm.CancelButton, Button).PerformClick()
            Assert.False(frm.mblnOutFlag)
        End Using
    End Sub

    'F11: the dialog opens its own connection; the company is the settings file's (1), so company 84's row stays out
    <Fact>
    Public Sub CustomerSearchFindsByNameKanaAndPhone()
        Dim objCommDB = NewCommDB()
        ' Customer codes 8400000001..8400000003 are cleared for both companies before and after
        ' the test.
        Dim strClean As String = "DELETE FROM KMF WHERE KAISYA IN (1, 84) AND CCD BETWEEN 8400000001 AND 8400000003"
        Scalar(objCommDB, strClean)
        Scalar(objCommDB, "INSERT INTO KMF (KAISYA, CCD, NM, KANA, TEL, KEITAI) VALUES (1, 8400000001, '検索試験　一郎', 'ｹﾝｻｸｼｹﾝ ｲﾁﾛｳ', '084-111-0001', ''), " &
            "(1, 8400000002, '検索試験　二郎', 'ｹﾝｻｸｼｹﾝ ｼﾞﾛｳ', '', '090-8400-0002'), (84, 8400000003, '検索試験　三郎', 'ｹﾝｻｸｼｹﾝ ｻﾌﾞﾛｳ', '084-111-0003', '')")
        Dim frm As New Frm顧客検索.mFrm顧客検索
        Try
            frm.Show()
            Dim txt = frm.Controls.OfType(Of TextBox)().ToArray()
            Dim lvw = frm.Controls.OfType(Of ListView)().Single()
            ' Clears every box so only one criterion applies, then fills box intBox and runs the
            ' search through the accept button. It returns the listed customer codes joined by
            ' commas.
            Dim Search = Function(intBox As Integer, strKey As String) As String
                             For Each t In txt
                                 t.Text = ""
                             Next
                             txt(intBox).Text = strKey
                             CType(frm.AcceptButton, Button).PerformClick()
                             Return String.Join(",", lvw.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                         End Function
            ' Company 84's row matches the name too but is absent, because the dialog searches the
            ' company from the settings file.
            Assert.Equal("8400000001,8400000002", Search(0, "検索試験"))
            Assert.Equal("8400000002", Search(1, "ｼﾞﾛｳ"))
            ' The phone box matches part of TEL for 8400000001 and part of KEITAI for 8400000002.
            Assert.Equal("8400000001", Search(2, "111-000"))
            Assert.Equal("8400000002", Search(2, "8400-0002"))
            ' The list still holds only 8400000002 from the last search, so OK returns that
            ' customer.
            frm.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
            Assert.True(frm.blnOutFlag)
            Assert.Equal(8400000002L, frm.lngKYAKU)
            frm.Hide()
            frm.Show()
            CType(frm.CancelButton, Button).PerformClick()
            Assert.False(frm.blnOutFlag)
        Finally
            ' The form is disposed in Finally, rather than by Using, so it shares one block with
            ' the database cleanup.
            frm.Dispose()
            Scalar(objCommDB, strClean)
        End Try
    End Sub
End Class
