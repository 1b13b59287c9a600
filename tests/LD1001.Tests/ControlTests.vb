Imports System.Collections.Generic
Imports System.Linq

''' <summary>
''' Puts real NnsTextBox and cntFkeyPanel controls on short-lived forms and checks the exit checks a
''' screen relies on. Leaving a field with a bad value must keep focus on it, set NnsErrValue and
''' show the field's NnsMsg in a box titled 注意, and a good value is shown reformatted. A 100 ms
''' timer closes each message box it finds and keeps its text, and Leave clears that text before
''' every move, so a test can tell whether a box appeared. The last test checks which function-key
''' slot each key raises for the page that is shown.
''' </summary>
Public Class ControlTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the last message box as "題名:本文"; it is Nothing when no box appeared since the last
    ''' Leave.
    ''' </summary>
    Private mstrShown As String
    Private mpnlFkey As cntFkeyPanel.cntFkeyPanel
    ''' <summary>
    ''' The timer ticks on this thread's message loop, which keeps running while a modal message box
    ''' is open, so it can close the box a focus move opens.
    ''' </summary>
    Private WithEvents mtmrAnswer As New Timer With {.Interval = 100}

    Public Sub Dispose() Implements IDisposable.Dispose
        mtmrAnswer.Dispose()
    End Sub

    'チェックのメッセージボックスを「題名:本文」で記録して閉じる
    Private Sub mtmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mtmrAnswer.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' AnswerMessageBox gives Nothing for forms that are not message boxes, so the test
            ' forms themselves are left alone.
            Dim strMessage As String = If(frm.Visible, FormFixture.AnswerMessageBox(frm), Nothing)
            If strMessage IsNot Nothing Then mstrShown = frm.Text & ":" & strMessage
        Next
    End Sub

    '画面と同じ設定の入力項目を、次の項目と一緒にフォームへ置く
    Private Function NewField(ByVal enmMode As NnsTextBox.NnsTextBox.USE_MODE, ByVal decMax As Decimal, ByVal intMaxByte As Integer, ByVal strFormat As String, ByVal strMsg As String) As NnsTextBox.NnsTextBox
        Dim frm As New Form
        Dim txt As New NnsTextBox.NnsTextBox
        With txt
            .NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
            .NnsDecimal = 0
            .Nnsﾏｲﾅｽ = False
            .NnsDefault = ""
            .NnsErrValue = False
            .NnsExitCheck = True
            .NnsFormat = strFormat
            .NnsMaxByte = intMaxByte
            .NnsMaxValue = decMax
            .NnsMinValue = CType(0, Decimal)
            .NnsMode = enmMode
            .NnsMsg = strMsg
            .NnsNextFocus = False
            .NnsOnlyChar = ""
            .NnsSelAll = True
        End With
        frm.Controls.Add(txt)
        ' A second field gives SelectNextControl a target after txt.
        frm.Controls.Add(New NnsTextBox.NnsTextBox With {.Top = 40})
        ' Kept in a field so tests can try to move focus to the key panel, as a function key
        ' would.
        mpnlFkey = New cntFkeyPanel.cntFkeyPanel With {.Top = 80}
        frm.Controls.Add(mpnlFkey)
        frm.Show()
        mtmrAnswer.Start()
        Return txt
    End Function

    '入力して次の項目へ移ろうとする：移れたらTrue
    Private Function Leave(ByVal txt As NnsTextBox.NnsTextBox, ByVal strText As String) As Boolean
        txt.Focus()
        txt.Text = strText
        mstrShown = Nothing
        ' The arguments (forward, tab stops only, nested, wrap) match a Tab press.
        txt.FindForm().SelectNextControl(txt, True, True, True, True)
        ' Pumps messages so validation and any message box run before ActiveControl is checked.
        Application.DoEvents()
        ' Focus still on txt means the field refused to be left.
        Return txt.FindForm().ActiveControl IsNot txt
    End Function

    <Fact>
    Public Sub OutOfRangeNumberIsRejectedWithTheFieldsMessage()
        Dim txt = NewField(NnsTextBox.NnsTextBox.USE_MODE.NUMBER, CType(99999, Decimal), 5, "#0", "入力は 0-99999 です。")
        Assert.False(Leave(txt, "100000"))
        Assert.True(txt.NnsErrValue)
        Assert.Equal("注意:入力は 0-99999 です。", mstrShown)
        'ファンクションキー押下前のフォーカス移動でも同じチェック
        Assert.False(mpnlFkey.Focus())
        Assert.Same(txt, txt.FindForm().ActiveControl)
        Assert.False(Leave(txt, "-1"))
        Assert.False(Leave(txt, "1.5"))
        Assert.False(Leave(txt, "1a"))
        ' "00120" is within 0-99999, and the "#0" format shows it as "120".
        Assert.True(Leave(txt, "00120"))
        Assert.False(txt.NnsErrValue)
        Assert.Null(mstrShown)
        Assert.Equal("120", txt.Text)
        txt.Focus()
        Assert.True(mpnlFkey.Focus())
        txt.FindForm().Close()
    End Sub

    <Fact>
    Public Sub DateMustBeARealDayAndIsShownFormatted()
        ' Mode 2 is given as a number; "20240230" is rejected because February 2024 has no 30th,
        ' while "20240229" is a real leap day and is shown with the "0000/00/00" format.
        Dim txt = NewField(CType(2, NnsTextBox.NnsTextBox.USE_MODE), CType(99999999, Decimal), 10, "0000/00/00", "入力は日付です。")
        Assert.False(Leave(txt, "20240230"))
        Assert.True(txt.NnsErrValue)
        Assert.Equal("注意:入力は日付です。", mstrShown)
        ' Slashed input without zero padding is rejected.
        Assert.False(Leave(txt, "2024/1/5"))
        Assert.True(Leave(txt, "20240229"))
        Assert.Equal("2024/02/29", txt.Text)
        Assert.True(Leave(txt, "2024/02/29"))
        ' An all-zero date and an empty field are both accepted.
        Assert.True(Leave(txt, "0000/00/00"))
        Assert.True(Leave(txt, ""))
        txt.FindForm().Close()
    End Sub

    <Fact>
    Public Sub TextIsLimitedInShiftJisBytes()
        ' The limit is 6 bytes: 山田太郎 is 4 full-width characters at 2 bytes each, 8 bytes, and is
        ' rejected; ﾔﾏﾀﾞﾀﾛ is 6 half-width katakana at 1 byte each, and 山田太 is 3 × 2 = 6 bytes, so
        ' both pass.
        Dim txt = NewField(CType(0, NnsTextBox.NnsTextBox.USE_MODE), CType(2, Decimal), 6, "", "")
        Assert.False(Leave(txt, "山田太郎"))
        Assert.True(txt.NnsErrValue)
        Assert.True(Leave(txt, "ﾔﾏﾀﾞﾀﾛ"))
        Assert.True(Leave(txt, "山田太"))
        txt.FindForm().Close()
    End Sub

    <Fact>
    Public Sub SwitchOffLetsAnythingThrough()
        Dim txt = NewField(NnsTextBox.NnsTextBox.USE_MODE.NUMBER, CType(99, Decimal), 2, "#0", "入力は 0-99 です。")
        ' The switch is set on the type, so it turns off the check for every field; the Finally
        ' restores it so later tests still check.
        NnsTextBox.NnsTextBox.NnsExitCheckSh = False
        Try
            Assert.True(Leave(txt, "abc"))
            Assert.False(txt.NnsErrValue)
            Assert.Null(mstrShown)
        Finally
            NnsTextBox.NnsTextBox.NnsExitCheckSh = True
        End Try
        ' With the shared switch back on, turning off this field's own NnsExitCheck also lets the
        ' text through.
        txt.NnsExitCheck = False
        Assert.True(Leave(txt, "abc"))
        txt.FindForm().Close()
    End Sub

    <Fact>
    Public Sub KeysGiveTheSlotOfThePageShown()
        Dim frm As New Form
        Dim pnl As New cntFkeyPanel.cntFkeyPanel
        Dim lstSlot As New List(Of Integer)
        frm.Controls.Add(pnl)
        ' Records each slot number the panel raises.
        AddHandler pnl.cntFkey_Down, Sub(i) lstSlot.Add(i)
        With pnl
            .mcntFP_Init()
            ' Slots 1-12 belong to page 1 and 13-24 to page 2, so slot 17 is F5 on page 2; slots 3
            ' and 15 are disabled.
            .mcntFPintF_FUNC(1) = True
            .mcntFPstrL_NAME(1) = "F" & 1
            .mcntFPstrB_NAME(1) = "終了"
            .mcntFPintF_FUNC(3) = False
            .mcntFPintF_FUNC(13) = True
            .mcntFPintF_FUNC(17) = True
            .mcntFPstrL_NAME(17) = "F" & 5
            .mcntFPstrB_NAME(17) = "設定"
            .mcntFPintF_FUNC(15) = False
        End With
        frm.Show()
        pnl.cntsubFP_Disp(1)
        Assert.Contains(pnl.Controls.Cast(Of Control), Function(c) c.Text = "F1" & vbCrLf & "終了" And c.Enabled)
        pnl.cntFkey_Down_Chk(1)
        pnl.cntFkey_Down_Chk(3)
        pnl.cntFkey_Down_Chk(5)
        pnl.cntsubFP_Disp(2)
        Assert.Contains(pnl.Controls.Cast(Of Control), Function(c) c.Text = "F5" & vbCrLf & "設定")
        pnl.cntFkey_Down_Chk(1)
        pnl.cntFkey_Down_Chk(3)
        pnl.cntFkey_Down_Chk(5)
        pnl.cntsubFP_Disp(1)
        pnl.cntFkey_Down_Chk(5 + 12)
        pnl.cntFkey_Down_Chk(1)
        ' Trace: page 1 gives 1 for F1, nothing for the disabled F3 and nothing for F5; page 2
        ' gives 13 and 17, with F3 (slot 15) disabled; back on page 1, passing 17 raises nothing
        ' and F1 gives 1 again.
        Assert.Equal({1, 13, 17, 1}, lstSlot)
        pnl.mcntFPstrMsg = "登録しました。"
        ' Page 5 shows the text set in mcntFPstrMsg.
        pnl.cntsubFP_Disp(5)
        Assert.Contains(pnl.Controls.Cast(Of Control), Function(c) c.Text = "登録しました。")
        frm.Close()
    End Sub

End Class
