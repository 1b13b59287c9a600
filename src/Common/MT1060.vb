Namespace MT1060

    ''' <summary>
    ''' 郵便番号登録：郵便番号と住所１・２を確認・修正して ZIPMF に登録する
    ''' </summary>
    Public Class frmMT1060
        Inherits Form

        Public intMODE As Integer           '1:新規
        ''' <summary>
        ''' Postal code used as the ZIPMF key; it is shown formatted but cannot be edited here.
        ''' </summary>
        Public intZip_CD As Integer
        ''' <summary>
        ''' Used for input and output. It is shown for editing on each show and overwritten with the
        ''' saved text after a successful OK.
        ''' </summary>
        Public strZip_Name_1 As String = ""
        Public strZip_Name_2 As String = ""

        Private lblCD As New Label
        '住所１・２の項目と同じ長さまで
        Private txtNM1 As New TextBox With {.MaxLength = 50}
        Private txtNM2 As New TextBox With {.MaxLength = 50}
        Private WithEvents btnOK As New Button
        Private btnCancel As New Button

        Public Sub New()
            Text = "郵便番号登録"
            ClientSize = New Size(420, 130)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(New Label With {.Text = "郵便番号", .Location = New Point(10, 12), .AutoSize = True})
            Controls.Add(New Label With {.Text = "住所１", .Location = New Point(10, 40), .AutoSize = True})
            Controls.Add(New Label With {.Text = "住所２", .Location = New Point(10, 68), .AutoSize = True})
            lblCD.SetBounds(80, 12, 100, 20)
            txtNM1.SetBounds(80, 37, 330, 20)
            txtNM2.SetBounds(80, 65, 330, 20)
            btnOK.Text = "OK"
            btnOK.SetBounds(250, 97, 75, 25)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(335, 97, 75, 25)
            btnCancel.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {lblCD, txtNM1, txtNM2, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        '表示のたびに渡された内容を表示
        Private Sub frmMT1060_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Visible = False Then Exit Sub
            ' 1234567 shows as 123-4567. A shorter value is zero-padded, so 12345 shows as
            ' 001-2345.
            lblCD.Text = Format(intZip_CD, "000-0000")
            txtNM1.Text = strZip_Name_1
            txtNM2.Text = strZip_Name_2
            ActiveControl = txtNM1
        End Sub

        '登録（あれば更新）：接続は実行フォルダの初期設定から自前で開く
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Each click opens its own connection from the program folder's settings, independent
            ' of any connection the caller holds.
            Dim objCommDB As New clsCommDB.mclsCommDB
            objCommDB.mstrPATH = AppDomain.CurrentDomain.BaseDirectory
            If objCommDB.pfc共通開始(Nothing) = False OrElse objCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できません。", MsgBoxStyle.OkOnly, "エラー")
                ' The dialog stays open with the edits intact, so the user can retry or cancel.
                Exit Sub
            End If
            ' Disposing the connection at the end of the block closes it, even when a command
            ' throws.
            Using objCommDB.mcnnMate
                Dim cmd As New OracleCommand("UPDATE ZIPMF SET NM1 = :nm1, NM2 = :nm2 WHERE CD = :cd", objCommDB.mcnnMate)
                cmd.Parameters.AddWithValue("nm1", txtNM1.Text)
                cmd.Parameters.AddWithValue("nm2", txtNM2.Text)
                cmd.Parameters.AddWithValue("cd", intZip_CD)
                ' No row for this code means it is new, so it is inserted with the same
                ' parameters.
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO ZIPMF (CD, NM1, NM2) VALUES (:cd, :nm1, :nm2)"
                    cmd.ExecuteNonQuery()
                End If
            End Using
            ' Copied back only after the write, so the caller sees exactly what was stored.
            strZip_Name_1 = txtNM1.Text
            strZip_Name_2 = txtNM2.Text
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
