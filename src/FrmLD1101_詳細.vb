''' <summary>
''' A dialog that offers two function keys, F1 to close and F12 to register details, and records
''' which one closed it in mblnWrite. The Shown handler sets up the CntFP key panel and copies its
''' enabled flags into Fkey. KeyDown turns F1 to F12 into key numbers 1 to 12 and passes them to
''' CntFP. The cntFkey_Down handler then sets mblnWrite before calling Close, so the flag holds its
''' final value once the form has closed.
''' </summary>
Public Class FrmLD1101_詳細


    '詳細登録後にフラグを立てWriteフラグがtrueなら更新、falseなら更新は行わない
    Public mblnWrite As Boolean = False

    ''' <summary>
    ''' Holds indexes 0 to 24; the Shown handler fills only 1 to 24.
    ''' </summary>
    Private Fkey(24) As Boolean
    ''' <summary>
    ''' Each constant is used as a key number for the CntFP arrays and in the Select Case of
    ''' cntFkey_Down.
    ''' </summary>
    Const F終了 As Integer = 1
    Const F実行 As Integer = 12


    Private Sub FrmLD1101_詳細_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown


        ''ファンクションキー初期化
        CntFP.mcntFP_Init()

        '利用するファンクションキーのセット
        CntFP.mcntFPintF_FUNC(0) = True
        CntFP.mcntFPintF_FUNC(F終了) = True

        '利用するファンクションキーのボタンネーム
        CntFP.mcntFPstrL_NAME(F終了) = "F1"
        CntFP.mcntFPstrB_NAME(F終了) = "終了"

        'ファンクションキーのカラーの設定
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        '利用するファンクションキーのセット
        CntFP.mcntFPintF_FUNC(F実行) = True

        '利用するファンクションキーのボタンネーム
        CntFP.mcntFPstrL_NAME(F実行) = "F12"
        CntFP.mcntFPstrB_NAME(F実行) = "詳細登録"

        'ファンクションキーのカラーの設定
        CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen


        'ファンクションキーのバックアップ
        Dim intCnt As Integer = 0
        For intCnt = 1 To 24
            Fkey(intCnt) = CntFP.mcntFPintF_FUNC(intCnt)
        Next

        CntFP.cntsubFP_Disp(1)

        txtTEXT1.Focus()
    End Sub

    Private Sub FrmLD1001_詳細_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Keys.F1 to Keys.F12 are consecutive, so the key number runs from 1 to 12. For example,
        ' F12 gives 12, which matches F実行.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F12 Then
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        ' Any key number other than 1 or 12 does nothing and leaves mblnWrite unchanged.
        Select Case e
            Case F終了
                mblnWrite = False
                Me.Close()
            Case F実行
                mblnWrite = True
                Me.Close()

        End Select

    End Sub


    Private Sub txtTEXT_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTEXT1.Enter, _
                                            txtTEXT2.Enter, txtTEXT3.Enter, txtTEXT4.Enter, txtTEXT5.Enter, txtTEXT6.Enter

        Dim objTXT As TextBox = DirectCast(sender, TextBox)
        ' Puts the caret after the existing text with nothing selected, so entering a box never
        ' selects its contents.
        objTXT.Select(objTXT.Text.Length, 0)

    End Sub
End Class
