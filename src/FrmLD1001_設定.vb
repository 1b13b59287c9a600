Option Strict Off
Option Explicit On

''' <summary>
''' 設定画面（Shift+F5）：開始時の処理区分と実行前確認。終了時に初期設定ファイルへ保存される
''' </summary>
Public Class FrmLD1001_設定
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbメンテMode As New ComboBox
    Friend WithEvents chk実行chk As New CheckBox
    Friend WithEvents cmdOK As New Button
    Friend WithEvents cmdCancel As New Button

    Public Sub New()
        Dim lbl As New Label
        Me.Text = "設定"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(400, 160)
        Me.Font = New Font("MS UI Gothic", 11)
        Me.AcceptButton = cmdOK
        Me.CancelButton = cmdCancel
        lbl.SetBounds(20, 22, 120, 24)
        lbl.Text = "開始処理区分 :"
        cmbメンテMode.SetBounds(150, 20, 200, 24)
        cmbメンテMode.DropDownStyle = ComboBoxStyle.DropDownList
        ' The item order matches the mode values, so SelectedIndex is used directly as mode 0 to
        ' 3.
        cmbメンテMode.Items.AddRange(New Object() {"0 : フリー", "1 : 新規", "2 : 変更", "3 : 指定なし"})
        chk実行chk.SetBounds(20, 60, 330, 24)
        chk実行chk.Text = "実行前に確認する"
        cmdOK.SetBounds(170, 110, 100, 32)
        cmdOK.Text = "OK"
        cmdCancel.SetBounds(280, 110, 100, 32)
        cmdCancel.Text = "キャンセル"
        Me.Controls.AddRange(New Control() {lbl, cmbメンテMode, chk実行chk, cmdOK, cmdCancel})
    End Sub

    Private Sub FrmLD1001_設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A stored mode above 3 is shown as 3; for example, 5 selects "3 : 指定なし".
        cmbメンテMode.SelectedIndex = If(gintIniメンテMode < 3, gintIniメンテMode, 3)
        chk実行chk.Checked = gblnIni実行chk
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Both the globals and the XML settings object are updated, so the mode is stored as text
        ' from "0" to "3" and the check as "True" or "False".
        gintIniメンテMode = cmbメンテMode.SelectedIndex
        gblnIni実行chk = chk実行chk.Checked
        gobjCommDB.Xml初期設定.XmlメンテMode = Format(gintIniメンテMode, "0")
        gobjCommDB.Xml初期設定.Xml実行チェック = gblnIni実行chk.ToString
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' The globals are written only in cmdOK_Click, so Cancel discards any change to the combo
        ' box or the check box.
        Me.Close()
    End Sub
End Class
