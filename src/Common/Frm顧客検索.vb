Namespace Frm顧客検索

    ''' <summary>
    ''' 顧客検索：名前・カナ・電話（部分一致）で会社の顧客を探し、選んだ顧客コードを返す
    ''' 接続と会社は実行フォルダの初期設定から自前で開く
    ''' </summary>
    Public Class mFrm顧客検索
        Inherits Form

        ''' <summary>
        ''' Set True only when a customer is confirmed. The caller reads it together with lngKYAKU
        ''' after the dialog closes.
        ''' </summary>
        Public blnOutFlag As Boolean
        Public lngKYAKU As Long

        Private mobjCmn As clsCommDB.mclsCommDB
        Private txtNM As New TextBox
        Private txtKANA As New TextBox
        Private txtTEL As New TextBox
        Private WithEvents btn検索 As New Button
        ''' <summary>
        ''' Details view with a single selectable row. The first column holds the customer code that
        ''' OK parses back into a number.
        ''' </summary>
        Private WithEvents lvwList As New ListView
        Private WithEvents btnOK As New Button
        Private btnCancel As New Button

        Public Sub New()
            Text = "顧客検索"
            ClientSize = New Size(620, 400)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(New Label With {.Text = "名前", .Location = New Point(10, 12), .AutoSize = True})
            Controls.Add(New Label With {.Text = "カナ", .Location = New Point(10, 40), .AutoSize = True})
            Controls.Add(New Label With {.Text = "電話", .Location = New Point(10, 68), .AutoSize = True})
            txtNM.SetBounds(60, 9, 250, 20)
            txtKANA.SetBounds(60, 37, 250, 20)
            txtTEL.SetBounds(60, 65, 150, 20)
            btn検索.Text = "検索"
            btn検索.SetBounds(535, 63, 75, 25)
            lvwList.SetBounds(10, 95, 600, 260)
            lvwList.View = View.Details
            lvwList.FullRowSelect = True
            lvwList.MultiSelect = False
            lvwList.HideSelection = False
            lvwList.Columns.Add("顧客コード", 110, HorizontalAlignment.Right)
            lvwList.Columns.Add("名前", 170)
            lvwList.Columns.Add("カナ", 130)
            lvwList.Columns.Add("電話", 85)
            lvwList.Columns.Add("携帯", 85)
            btnOK.Text = "OK"
            btnOK.SetBounds(450, 365, 75, 25)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(535, 365, 75, 25)
            btnCancel.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {txtNM, txtKANA, txtTEL, btn検索, lvwList, btnOK, btnCancel})
            ' Enter runs the search instead of confirming, so a customer is returned only through
            ' OK or a double-click.
            AcceptButton = btn検索
            CancelButton = btnCancel
        End Sub

        '表示のたびに選択をクリア（初回は接続を開く）
        Private Sub mFrm顧客検索_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Visible = False Then Exit Sub
            blnOutFlag = False
            lngKYAKU = 0
            ActiveControl = txtNM
            ' The connection opened on the first show stays on this instance and is reused by
            ' every later show.
            If mobjCmn IsNot Nothing Then Exit Sub
            mobjCmn = New clsCommDB.mclsCommDB
            mobjCmn.mstrPATH = AppDomain.CurrentDomain.BaseDirectory
            ' Loads the settings file from the program folder. The company used by every search
            ' comes from these settings.
            mobjCmn.pfc共通開始(Me)
            mobjCmn.pfcDBOpen()
        End Sub

        '入力した項目すべてに部分一致する顧客（電話は電話・携帯）
        Private Sub btn検索_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn検索.Click
            Dim cmd As New OracleCommand("", mobjCmn.mcnnMate)
            Dim strSQL As String = "SELECT CCD, NM, KANA, TEL, KEITAI FROM KMF WHERE KAISYA = :kaisya"
            ' Every search is limited to the configured company; each filled box adds another
            ' condition joined with AND.
            cmd.Parameters.AddWithValue("kaisya", CInt(mobjCmn.Xml初期設定.Xml会社))
            If txtNM.Text <> "" Then
                strSQL &= " AND NM LIKE :nm"
                ' Wrapped in % on both sides, so the entry is matched anywhere inside the name.
                cmd.Parameters.AddWithValue("nm", "%" & txtNM.Text & "%")
            End If
            If txtKANA.Text <> "" Then
                strSQL &= " AND KANA LIKE :kana"
                cmd.Parameters.AddWithValue("kana", "%" & txtKANA.Text & "%")
            End If
            If txtTEL.Text <> "" Then
                ' One phone value is tested against both the phone and the mobile column. Entering
                ' 090 finds a customer whose mobile number contains it even when the phone number
                ' does not.
                strSQL &= " AND (TEL LIKE :tel OR KEITAI LIKE :tel)"
                cmd.Parameters.AddWithValue("tel", "%" & txtTEL.Text & "%")
            End If
            cmd.CommandText = strSQL & " ORDER BY CCD"

            ' Cleared before the query, so a search with no hits leaves the list empty.
            lvwList.Items.Clear()
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                Do While drd.Read()
                    lvwList.Items.Add(New ListViewItem(New String() {drd("CCD").ToString(), drd("NM").ToString(), drd("KANA").ToString(), drd("TEL").ToString(), drd("KEITAI").ToString()}))
                Loop
            Finally
                drd.Close()
            End Try
            ' Preselecting the first hit lets OK return it without an extra click.
            If lvwList.Items.Count > 0 Then lvwList.Items(0).Selected = True
        End Sub

        'OK・ダブルクリックで選択した顧客を返す
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click, lvwList.DoubleClick
            ' With nothing selected the dialog stays open, and the result fields keep the values
            ' reset on show.
            If lvwList.SelectedItems.Count = 0 Then Exit Sub
            lngKYAKU = CLng(lvwList.SelectedItems(0).Text)
            blnOutFlag = True
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
