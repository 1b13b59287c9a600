Namespace frmMASTER_GET

    ''' <summary>
    ''' マスター検索（Homeキー）：mintInMaster のマスターを会社・コード範囲で一覧し、選んだ行を返す
    ''' 12:店舗 13:郵便番号 14:担当者 15:名称（MAIN = mintInMasterSub） 22:顧客
    ''' </summary>
    Public Class mfrmMASTER_GET
        Inherits Form

        Public mobjCmn As clsCommDB.mclsCommDB
        Public mcnnMate As OracleConnection
        Public mintInKaisya As Integer
        Public mintInMaster As Integer
        Public mintInMasterSub As Integer
        ''' <summary>
        ''' Condition 1 filters CD in subList even when its row is hidden. The hidden boxes still
        ''' hold mlngInCond1_From and To, which default to 0 and give BETWEEN 0 AND 0, so the caller
        ''' must set them.
        ''' </summary>
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String = ""
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        ''' <summary>
        ''' Condition 2 is added to the query only when this flag is set.
        ''' </summary>
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String = ""
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        ''' <summary>
        ''' True only after a row is chosen; Load resets it, so a cancelled or reused dialog reports
        ''' False.
        ''' </summary>
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""
        Public mstrOutNM2 As String = ""

        Private WithEvents lvwList As New ListView
        Private pnlCond1 As New Panel
        Private pnlCond2 As New Panel
        Private lblCond1 As New Label
        Private lblCond2 As New Label
        Private txtFrom1 As New TextBox
        Private txtTo1 As New TextBox
        Private txtFrom2 As New TextBox
        Private txtTo2 As New TextBox
        Private WithEvents btn検索 As New Button
        Private WithEvents btnOK As New Button
        Private btnCancel As New Button

        Public Sub New()
            Text = "マスター検索"
            Size = New Size(480, 475)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            lvwList.Dock = DockStyle.Fill
            lvwList.View = View.Details
            lvwList.FullRowSelect = True
            lvwList.MultiSelect = False
            lvwList.HideSelection = False
            Dim pnlButton As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
            btn検索.Text = "検索"
            btn検索.SetBounds(10, 8, 75, 25)
            btnOK.Text = "OK"
            btnOK.SetBounds(290, 8, 75, 25)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(375, 8, 75, 25)
            btnCancel.DialogResult = DialogResult.Cancel
            pnlButton.Controls.AddRange(New Control() {btn検索, btnOK, btnCancel})
            subCond(pnlCond1, lblCond1, txtFrom1, txtTo1)
            subCond(pnlCond2, lblCond2, txtFrom2, txtTo2)
            '後に加えた上寄せが上に来る
            Controls.AddRange(New Control() {lvwList, pnlButton, pnlCond2, pnlCond1})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        '条件行（名称、開始～終了）
        Private Sub subCond(ByVal pnl As Panel, ByVal lbl As Label, ByVal txtFrom As TextBox, ByVal txtTo As TextBox)
            pnl.Dock = DockStyle.Top
            pnl.Height = 25
            lbl.SetBounds(10, 5, 130, 20)
            txtFrom.SetBounds(140, 2, 130, 20)
            txtTo.SetBounds(300, 2, 130, 20)
            pnl.Controls.AddRange(New Control() {lbl, txtFrom, New Label With {.Text = "～", .Location = New Point(278, 5), .AutoSize = True}, txtTo})
        End Sub

        Private Sub mfrmMASTER_GET_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            mblnOutFlag = False
            pnlCond1.Visible = mblnInCond1_Flag
            pnlCond2.Visible = mblnInCond2_Flag
            btn検索.Visible = mblnInCond1_Flag Or mblnInCond2_Flag
            lblCond1.Text = mstrInCond1_Name
            txtFrom1.Text = CStr(mlngInCond1_From)
            txtTo1.Text = CStr(mlngInCond1_To)
            lblCond2.Text = mstrInCond2_Name
            txtFrom2.Text = CStr(mlngInCond2_From)
            txtTo2.Text = CStr(mlngInCond2_To)
            lvwList.Columns.Add("コード", 120, HorizontalAlignment.Right)
            lvwList.Columns.Add("名称", 300)
            ' Only postal codes show the second name; the other masters return '' as NM2, which is
            ' never displayed.
            If mintInMaster = 13 Then lvwList.Columns.Add("名称２", 200)
            ActiveControl = lvwList
            Call subList()
        End Sub

        '一覧（範囲は条件行の値、条件２は表示したときだけ）
        Private Sub subList()
            Dim cmd As New OracleCommand("", mcnnMate)
            Dim strSQL As String = ""
            Select Case mintInMaster
                Case 12
                    ' Every master query returns CD, NM and NM2, so the wrapper and the list loop
                    ' can treat them alike.
                    strSQL = "SELECT CD, NM, '' AS NM2 FROM TENPO WHERE KAISYA = :kaisya"
                Case 13
                    strSQL = "SELECT CD, NM1 AS NM, NM2 FROM ZIPMF"
                Case 14
                    strSQL = "SELECT CD, NM, '' AS NM2 FROM TANTO WHERE KAISYA = :kaisya"
                Case 15
                    strSQL = "SELECT SUB AS CD, NM, '' AS NM2 FROM SNAME WHERE KAISYA = :kaisya AND MAIN = :main"
                    cmd.Parameters.AddWithValue("main", mintInMasterSub)
                Case 22
                    strSQL = "SELECT CCD AS CD, NM, '' AS NM2 FROM KMF WHERE KAISYA = :kaisya"
            End Select
            ' The postal query has no :kaisya placeholder, so the company parameter is bound only
            ' for the other masters.
            If mintInMaster <> 13 Then cmd.Parameters.AddWithValue("kaisya", mintInKaisya)
            ' Wrapping in a subquery lets one range filter and ORDER BY work on the aliased CD for
            ' every master.
            strSQL = "SELECT CD, NM, NM2 FROM (" & strSQL & ") M WHERE CD BETWEEN :from1 AND :to1"
            ' Val reads leading digits and gives 0 for other text, so "12a" becomes 12 and ""
            ' becomes 0. A From above To lists nothing.
            cmd.Parameters.AddWithValue("from1", CLng(Val(txtFrom1.Text)))
            cmd.Parameters.AddWithValue("to1", CLng(Val(txtTo1.Text)))
            If mblnInCond2_Flag Then
                strSQL &= " AND CD BETWEEN :from2 AND :to2"
                cmd.Parameters.AddWithValue("from2", CLng(Val(txtFrom2.Text)))
                cmd.Parameters.AddWithValue("to2", CLng(Val(txtTo2.Text)))
            End If
            cmd.CommandText = strSQL & " ORDER BY CD"

            lvwList.Items.Clear()
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                Do While drd.Read()
                    ' ToString turns a null column into an empty string rather than failing.
                    lvwList.Items.Add(New ListViewItem(New String() {drd("CD").ToString(), drd("NM").ToString(), drd("NM2").ToString()}))
                Loop
            Finally
                drd.Close()
            End Try
            ' The first row is preselected, so Enter (the OK button) returns it at once.
            If lvwList.Items.Count > 0 Then lvwList.Items(0).Selected = True
        End Sub

        Private Sub btn検索_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn検索.Click
            Call subList()
        End Sub

        'OK・ダブルクリック・Enter で選択行を返す
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click, lvwList.DoubleClick
            ' With no selection nothing happens and the dialog stays open.
            If lvwList.SelectedItems.Count = 0 Then Exit Sub
            With lvwList.SelectedItems(0)
                ' The code text is parsed back to Long; NM2 is "" for every master except postal
                ' codes.
                mlngOutCD = CLng(.Text)
                mstrOutNM = .SubItems(1).Text
                mstrOutNM2 = .SubItems(2).Text
            End With
            mblnOutFlag = True
            ' Setting DialogResult closes the modal dialog with OK.
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
