Namespace MT1010

    ''' <summary>
    ''' 店舗ＤＭ：渡された顧客に店舗 PintTENPO がＤＭを送るかを TDMF に登録する
    ''' </summary>
    Public Class mFrmMT1010
        Inherits Form

        ''' <summary>
        ''' The caller supplies the open connection and every P field before showing the dialog. The
        ''' name, address and phone fields are only displayed, never saved.
        ''' </summary>
        Public PCommDB As clsCommDB.mclsCommDB
        Public PintMode As Integer          '1:登録
        Public PintKAISYA As Integer
        Public PlngKYAKU As Long
        Public PstrZIPCD As String = ""
        Public PstrNM As String = ""
        Public PstrADDR As String = ""
        Public PstrTEL As String = ""
        Public PstrKEITAI As String = ""
        Public PintTENPO As Integer
        Public PlngTANTO As Long

        Private chkDM As New CheckBox
        Private WithEvents btnOK As New Button
        Private btnCancel As New Button

        Public Sub New()
            Text = "店舗ＤＭ"
            ClientSize = New Size(420, 250)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            chkDM.Text = "ＤＭを送る"
            chkDM.SetBounds(100, 185, 200, 20)
            btnOK.Text = "OK"
            btnOK.SetBounds(250, 215, 75, 25)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(335, 215, 75, 25)
            btnCancel.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {chkDM, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Private Sub mFrmMT1010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            Dim strName() As String = {"顧客コード", "顧客名", "郵便番号", "住所", "電話番号", "携帯番号", "店舗"}
            ' Paired with strName by index, so both arrays must keep the same length and order.
            Dim strValue() As String = {CStr(PlngKYAKU), PstrNM, PstrZIPCD, PstrADDR, PstrTEL, PstrKEITAI, CStr(PintTENPO)}
            For i As Integer = 0 To strName.Length - 1
                ' Each pair sits 25 pixels below the previous one. The seventh row (i=6) lands at
                ' y=160, just above the check box at 185.
                Controls.Add(New Label With {.Text = strName(i), .Location = New Point(10, 10 + i * 25), .AutoSize = True})
                Controls.Add(New Label With {.Text = strValue(i), .Location = New Point(100, 10 + i * 25), .AutoSize = True})
            Next

            Dim cmd As New OracleCommand("SELECT DMFLG FROM TDMF WHERE KAISYA = :kaisya AND TENPO = :tenpo AND KYAKU = :kyaku", PCommDB.mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", PintKAISYA)
            cmd.Parameters.AddWithValue("tenpo", PintTENPO)
            cmd.Parameters.AddWithValue("kyaku", PlngKYAKU)
            ' When no row exists the scalar is Nothing, which is treated as 0, so the box starts
            ' unchecked. Only a stored flag of 1 checks it.
            chkDM.Checked = (CInt(If(cmd.ExecuteScalar(), 0)) = 1)
        End Sub

        '登録（あれば更新）
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Refreshes the server date and time before they are bound as the change stamp.
            Call PCommDB.pfcGetSysdate()
            Dim cmd As New OracleCommand("UPDATE TDMF SET DMFLG = :dm, KOSDATE = :kdate, KOSTIME = :ktime, UTANTO = :tanto WHERE KAISYA = :kaisya AND TENPO = :tenpo AND KYAKU = :kyaku", PCommDB.mcnnMate)
            cmd.Parameters.AddWithValue("dm", If(chkDM.Checked, 1, 0))
            cmd.Parameters.AddWithValue("kdate", PCommDB.mintSYSDATE)
            cmd.Parameters.AddWithValue("ktime", PCommDB.mintSYSDATE_Time)
            cmd.Parameters.AddWithValue("tanto", PlngTANTO)
            cmd.Parameters.AddWithValue("kaisya", PintKAISYA)
            cmd.Parameters.AddWithValue("tenpo", PintTENPO)
            cmd.Parameters.AddWithValue("kyaku", PlngKYAKU)
            ' Zero rows updated means this store has no row for the customer yet, so one is
            ' inserted. The INSERT reuses the same named parameters already added.
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "INSERT INTO TDMF (KAISYA, TENPO, KYAKU, DMFLG, KOSDATE, KOSTIME, UTANTO) VALUES (:kaisya, :tenpo, :kyaku, :dm, :kdate, :ktime, :tanto)"
                cmd.ExecuteNonQuery()
            End If
            ' Setting DialogResult closes the modal dialog with OK.
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
