Namespace cntFkeyPanel

    ''' <summary>
    ''' ファンクションキーパネル：1ページ目 F1～F12（スロット1～12）、Shift中は2ページ目（13～24）、メッセージ行
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        ''' <summary>
        ''' Indexed by slot 1 to 24. mcntFP_Init also resets index 0, but no page displays it and no
        ''' key raises it.
        ''' </summary>
        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""

        ''' <summary>
        ''' Raised with the slot, not the key number, so handlers see F1 on page 2 as 13.
        ''' </summary>
        Public Event cntFkey_Down(ByVal intSlot As Integer)
        Public Event cntFkey_Mouse(ByVal blnDown As Boolean, ByVal intSlot As Integer)

        ''' <summary>
        ''' Only cntsubFP_Disp sets the page; it turns key numbers and button tags into slots.
        ''' </summary>
        Private mintPage As Integer = 1
        ''' <summary>
        ''' Only twelve buttons exist, at indices 1 to 12, and both pages share them.
        ''' </summary>
        Private cmdKey(12) As cmdFkey
        Private lblMsg As New Label

        'フォーカスを取らないボタン（クリックでは入力項目の退出チェックを自分で起こす）
        Private Class cmdFkey
            Inherits Button
            Public Sub New()
                ' Non-selectable, so a click does not move focus by itself; MouseDown calls
                ' Focus() so the current input field runs its leave check first.
                SetStyle(ControlStyles.Selectable, False)
            End Sub
        End Class

        Public Sub New()
            'フォームのフォント拡大の上にさらに拡大しない
            AutoScaleMode = AutoScaleMode.None
            For i As Integer = 1 To 12
                cmdKey(i) = New cmdFkey
                cmdKey(i).Tag = i
                AddHandler cmdKey(i).MouseDown, AddressOf cmdKey_MouseDown
                AddHandler cmdKey(i).MouseUp, AddressOf cmdKey_MouseUp
                Controls.Add(cmdKey(i))
            Next
            lblMsg.BorderStyle = BorderStyle.Fixed3D
            lblMsg.TextAlign = ContentAlignment.MiddleLeft
            Controls.Add(lblMsg)
            mcntFP_Init()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ' Integer division: a width of 1000 gives buttons 83 wide, leaving 4 pixels empty at
            ' the right. The bottom 28 pixels hold the 26-pixel message line and a gap.
            Dim intW As Integer = ClientSize.Width \ 12
            For i As Integer = 1 To 12
                cmdKey(i).SetBounds((i - 1) * intW, 0, intW, ClientSize.Height - 28)
            Next
            lblMsg.SetBounds(0, ClientSize.Height - 26, ClientSize.Width, 26)
        End Sub

        '全スロットを未使用に戻す
        Public Sub mcntFP_Init()
            For i As Integer = 0 To 24
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
        End Sub

        '表示：1 = 1ページ目、2 = 2ページ目、5 = メッセージ
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            ' Mode 5 updates only the message line and leaves the page and buttons as they were.
            If intMode = 5 Then
                lblMsg.Text = mcntFPstrMsg
                Exit Sub
            End If
            ' Any other value is taken as a page number; only 1 and 2 map to slots within 24.
            mintPage = intMode
            For i As Integer = 1 To 12
                Dim intSlot As Integer = (mintPage - 1) * 12 + i
                cmdKey(i).Text = mcntFPstrL_NAME(intSlot) & vbCrLf & mcntFPstrB_NAME(intSlot)
                cmdKey(i).BackColor = mcntFPcolBColor(intSlot)
                cmdKey(i).ForeColor = mcntFPcolFColor(intSlot)
                ' A disabled button can't be clicked, and cntFkey_Down_Chk checks the same flag
                ' for keyboard presses.
                cmdKey(i).Enabled = mcntFPintF_FUNC(intSlot)
            Next
        End Sub

        'キー番号（1～12）を表示中のページのスロットにして、使用可なら押下
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            ' Keys outside 1 to 12 are ignored. On page 2, key 5 maps to slot 17.
            If intKey < 1 Or intKey > 12 Then Exit Sub
            Dim intSlot As Integer = (mintPage - 1) * 12 + intKey
            If mcntFPintF_FUNC(intSlot) Then RaiseEvent cntFkey_Down(intSlot)
        End Sub

        '入力項目からフォーカスを外す（項目の退出チェックが通らなければ項目に残る）
        'ダイアログを閉じた直後はOSのフォーカスが戻らないことがあるので、フォームのアクティブ項目で判断する
        Public Shadows Function Focus() As Boolean
            ' Selecting the panel makes the field that had focus run its leave validation. If that
            ' validation keeps focus, the active control is not the panel and the result is False.
            [Select]()
            Return FindForm().ActiveControl Is Me
        End Function

        Private Sub cmdKey_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            ' The Tag holds the key number 1 to 12, set in the constructor, and is added to the
            ' page offset.
            RaiseEvent cntFkey_Mouse(True, (mintPage - 1) * 12 + sender.Tag)
            Focus()
        End Sub

        Private Sub cmdKey_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim intSlot As Integer = (mintPage - 1) * 12 + sender.Tag
            '入力項目のチェックでフォーカスが戻されたときは押下しない
            If FindForm().ActiveControl Is Me And sender.ClientRectangle.Contains(e.Location) Then RaiseEvent cntFkey_Down(intSlot)
            RaiseEvent cntFkey_Mouse(False, intSlot)
        End Sub

    End Class

End Namespace
