Imports System.Linq

''' <summary>
''' Opens two maintenance dialogs, presses their Cancel or Accept buttons as a user would and reads
''' the table rows back through Scalar. The test rows use keys of their own (ZIPMF code 9990001,
''' TDMF company 85), and each test deletes them both before it starts and when it ends.
''' </summary>
Public Class DialogTests
    'MT1060 (郵便登録, one instance reused like gobjFrm郵便): Cancel registers nothing, OK inserts, OK again updates
    <Fact>
    Public Sub PostalCodeIsRegisteredThroughMT1060()
        Dim objCommDB = NewCommDB()
        Dim strSQL As String = "SELECT NM1 || '/' || NM2 FROM ZIPMF WHERE CD = 9990001"
        ' Deleting first stops a row left by an earlier failed run from breaking the Null check
        ' after Cancel.
        Scalar(objCommDB, "DELETE FROM ZIPMF WHERE CD = 9990001")
        Dim frm As New MT1060.frmMT1060
        Try
            frm.intMODE = 1
            frm.intZip_CD = 9990001
            frm.strZip_Name_1 = "テスト県"
            frm.strZip_Name_2 = ""
            frm.Show()
            CType(frm.CancelButton, Button).PerformClick()
            Assert.Null(Scalar(objCommDB, strSQL))

            ' Hide and Show again reuse the same instance; the second name is typed into the
            ' form's last TextBox.
            frm.Hide()
            frm.Show()
            frm.Controls.OfType(Of TextBox)().Last().Text = "テスト市"
            CType(frm.AcceptButton, Button).PerformClick()
            Assert.Equal("テスト県/テスト市", Scalar(objCommDB, strSQL))
            ' OK also copies the typed name back into strZip_Name_2 for the caller.
            Assert.Equal("テスト市", frm.strZip_Name_2)

            frm.Hide()
            frm.strZip_Name_1 = "別県"
            frm.Show()
            CType(frm.AcceptButton, Button).PerformClick()
            Assert.Equal("別県/テスト市", Scalar(objCommDB, strSQL))
        Finally
            frm.Dispose()
            Scalar(objCommDB, "DELETE FROM ZIPMF WHERE CD = 9990001")
        End Try
    End Sub

    'MT1010 (店舗ＤＭ): the flag is written with stamp and staff, read back on open and changed
    <Fact>
    Public Sub StoreDMIsWrittenAndChangedThroughMT1010()
        Dim objCommDB = NewCommDB()
        Dim strSQL As String = "SELECT DMFLG || '/' || UTANTO FROM TDMF WHERE KAISYA = 85 AND TENPO = 2 AND KYAKU = 1234"
        Scalar(objCommDB, "DELETE FROM TDMF WHERE KAISYA = 85")
        For Each blnDM As Boolean In {True, False}
            Using frm As New MT1010.mFrmMT1010 With {.PCommDB = objCommDB, .PintMode = 1, .PintKAISYA = 85, .PlngKYAKU = 1234, .PstrNM = "テスト", .PintTENPO = 2, .PlngTANTO = 7}
                frm.Show()
                Dim chk = frm.Controls.OfType(Of CheckBox)().Single()
                ' On the first pass no row exists, so the box opens unchecked (Not True); on the
                ' second it opens checked from the 1 written before.
                Assert.Equal(Not blnDM, chk.Checked)
                chk.Checked = blnDM
                CType(frm.AcceptButton, Button).PerformClick()
            End Using
            Assert.Equal(If(blnDM, "1/7", "0/7"), Scalar(objCommDB, strSQL))
        Next
        ' KOSDATE holds the day of the change as a yyyyMMdd number, compared with the test
        ' machine's date.
        Assert.Equal(CInt(Format(Now, "yyyyMMdd")), CInt(Scalar(objCommDB, "SELECT KOSDATE FROM TDMF WHERE KAISYA = 85")))
        Scalar(objCommDB, "DELETE FROM TDMF WHERE KAISYA = 85")
    End Sub
End Class
