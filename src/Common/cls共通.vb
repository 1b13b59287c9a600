Namespace cls共通

    ''' <summary>
    ''' パスワード入力：入力した数字を mintPassWord に返す（キャンセルは 0）
    ''' </summary>
    Public Class mFrmPassWord
        Inherits Form

        ''' <summary>
        ''' Written only by the OK button. It stays 0 on cancel, and TryParse also leaves 0 for
        ''' empty or non-numeric text.
        ''' </summary>
        Public mintPassWord As Integer

        Private txtPassWord As New TextBox
        Private WithEvents btnOK As New Button
        Private btnCancel As New Button

        Public Sub New()
            Text = "パスワード"
            ClientSize = New Size(260, 75)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(New Label With {.Text = "パスワード", .Location = New Point(10, 12), .AutoSize = True})
            txtPassWord.SetBounds(100, 9, 150, 20)
            txtPassWord.PasswordChar = "*"c
            ' Nine digits always fit in an Integer, so any all-digit entry parses.
            txtPassWord.MaxLength = 9
            btnOK.Text = "OK"
            btnOK.SetBounds(90, 42, 75, 25)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(175, 42, 75, 25)
            ' Cancel closes through DialogResult alone. OK has none, so its click handler can
            ' parse the text before setting the result.
            btnCancel.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {txtPassWord, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        '表示のたびに入力をクリア
        Private Sub mFrmPassWord_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            ' The handler also runs when the form hides; only showing resets the entry, so a
            ' reused instance never shows the previous password.
            If Visible = False Then Exit Sub
            mintPassWord = 0
            txtPassWord.Text = ""
            ActiveControl = txtPassWord
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Non-numeric text leaves 0, the same value a cancel gives.
            Integer.TryParse(txtPassWord.Text, mintPassWord)
            DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>
    ''' 顧客ラベル（JAN13桁 = ラベルコード＋顧客コード＋チェックディジット）から顧客コードを取り出す
    ''' </summary>
    Public Class mClsＪＡＮ管理

        Public mblnJAN_Check As Boolean
        Public mlngInJAN As Long
        Public mintKYAKU_Label_CD As Integer

        Public mlngOutJAN As Long
        Public mintErr_CD As Integer        '1:桁数 2:チェックディジット 3:顧客ラベル以外 4:数値

        'チェックなし・ラベルコードなし・顧客コードの桁数以内はそのまま、13桁はラベルとして分解
        Public Function Fnc顧客ラベル処理() As Boolean
            Dim strJAN As String = CStr(mlngInJAN)
            Dim strLabel As String = CStr(mintKYAKU_Label_CD)
            Dim intSum As Integer

            mlngOutJAN = 0
            mintErr_CD = 0
            ' With checking off, every input, even 0 or a negative number, passes through
            ' unchanged.
            If mblnJAN_Check = False Then
                mlngOutJAN = mlngInJAN
                Return True
            End If
            If mlngInJAN <= 0 Then
                mintErr_CD = 4
                Return False
            End If
            '顧客コードの桁数 = 13 - ラベルコード - チェックディジット
            If mintKYAKU_Label_CD = 0 OrElse strJAN.Length <= 12 - strLabel.Length Then
                mlngOutJAN = mlngInJAN
                Return True
            End If
            If strJAN.Length <> 13 Then
                mintErr_CD = 1
                Return False
            End If
            ' Weights alternate 1 and 3 from the left over the first 12 digits.
            For i As Integer = 0 To 11
                intSum += CInt(strJAN.Substring(i, 1)) * If(i Mod 2 = 0, 1, 3)
            Next
            ' The outer Mod 10 makes a sum ending in 0 give check digit 0, not 10. Example: for
            ' 210000012345 the weighted sum is 38, so the check digit is 2.
            If (10 - intSum Mod 10) Mod 10 <> CInt(strJAN.Substring(12, 1)) Then
                mintErr_CD = 2
                Return False
            End If
            ' The prefix test comes after the check digit, so a mistyped label reports error 2
            ' before error 3.
            If strJAN.StartsWith(strLabel) = False Then
                mintErr_CD = 3
                Return False
            End If
            ' Example with label 21: 2100000123452 passes both tests, and the 10 digits after the
            ' label, 0000012345, give customer code 12345.
            mlngOutJAN = CLng(strJAN.Substring(strLabel.Length, 12 - strLabel.Length))
            Return True
        End Function
    End Class

End Namespace
