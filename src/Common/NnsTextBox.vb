Imports System.ComponentModel
Imports System.Text

Namespace NnsTextBox

    'ファンクションキーの添字：F01が0から始まる（sub画面初期化のFkey(Keys.F14)が担当者13、F18が設定17）
    Public Enum Keys
        F01 = 0
        F02
        F03
        F04
        F05
        F06
        F07
        F08
        F09
        F10
        F11
        F12
        F13
        F14
        F15
        F16
        F17
        F18
        F19
        F20
        F21
        F22
        F23
        F24
    End Enum

    ''' <summary>
    ''' 入力テキストボックス：退出時に入力モード・範囲・桁・書式のチェックを行う
    ''' </summary>
    Public Class NnsTextBox
        Inherits TextBox

        '入力モード（0:文字 1:数値 2:日付 3:カナ 4:時間 5:漢字）
        Public Enum USE_MODE
            ''' <summary>
            ''' Several names share each value. NUMBER, INT and Decimal_Mode all select the same
            ''' numeric check, while values 3 and 5 fall through to the text check.
            ''' </summary>
            NONE = 0
            Normal = 0
            文字 = 0
            NUMBER = 1
            数値 = 1
            INT = 1
            INTEGER_POSITIVE = 1
            Numeric_Mode = 1
            Decimal_Mode = 1
            [DATE] = 2
            TIME = 4
            JPN = 5
            KANJI = 5
        End Enum

        '文字種（IMEの指定：ここでは保持のみ）
        Public Enum CHAR_MODE
            NONE = 0
            Normal = 0
            ALL = 1
            CHAR_ALL = 1
            半角英数 = 2
            NO_HANKAKU = 3
        End Enum

        '全テキストボックスの退出チェック有無
        Public Shared NnsExitCheckSh As Boolean = True

        ''' <summary>
        ''' Selects the branch taken in fncExitCheck.
        ''' </summary>
        Public NnsMode As USE_MODE
        Public NnsCharMode As CHAR_MODE
        ''' <summary>
        ''' The range is enforced only when NnsMaxValue is greater than NnsMinValue; leaving both at
        ''' 0 disables it.
        ''' </summary>
        Public NnsMinValue As Decimal
        Public NnsMaxValue As Decimal
        ''' <summary>
        ''' Number of decimal places allowed in numeric mode.
        ''' </summary>
        Public NnsDecimal As Integer
        Public Nnsﾏｲﾅｽ As Boolean
        ''' <summary>
        ''' Limit in Shift_JIS bytes for the text modes. A value of 0 or less means no limit.
        ''' </summary>
        Public NnsMaxByte As Integer
        Public NnsOnlyChar As String = ""
        Public NnsFormat As String = ""
        Public NnsDefault As String = ""
        Public NnsMsg As String = ""
        Public NnsExitCheck As Boolean
        Public NnsSelAll As Boolean
        Public NnsNextFocus As Boolean
        ''' <summary>
        ''' Reset at each validation and set when the check fails, so a caller can test the last
        ''' outcome.
        ''' </summary>
        Public NnsErrValue As Boolean

        Public Event NnsFurigana(ByVal strFurigana As String)

        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            NnsErrValue = False
            ' The check runs only when both the per-box flag and the shared switch are on.
            If NnsExitCheck And NnsExitCheckSh Then
                If Not fncExitCheck() Then
                    NnsErrValue = True
                    ' Cancelling validation keeps focus in the box until the value passes.
                    e.Cancel = True
                    MsgBox(NnsMsg, MsgBoxStyle.Exclamation, "注意")
                End If
            End If
            MyBase.OnValidating(e)
        End Sub

        '退出チェック：正しければ書式を整えてTrue
        Private Function fncExitCheck() As Boolean
            Dim strW As String = Text
            Dim decW As Decimal

            ' An empty box takes NnsDefault and passes without any range or format check.
            If strW = "" Then
                Text = NnsDefault
                Return True
            End If

            Select Case NnsMode
                Case USE_MODE.NUMBER
                    If Not Decimal.TryParse(strW, decW) Then Return False
                    ' Rejects extra decimal places. With NnsDecimal 1, the value 12.34 rounds to
                    ' 12.3, differs from the input, and fails.
                    If decW <> Decimal.Round(decW, NnsDecimal) Then Return False
                    If decW < 0 And Not Nnsﾏｲﾅｽ Then Return False
                Case USE_MODE.DATE
                    ' Slashes are removed so the digits are checked as yyyyMMdd. A value of 0 is
                    ' accepted as "no date".
                    strW = Replace(strW, "/", "")
                    If Not Decimal.TryParse(strW, decW) Then Return False
                    If decW <> 0 And Not Date.TryParseExact(strW, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, Nothing) Then Return False
                Case USE_MODE.TIME
                    strW = Replace(strW, ":", "")
                    If Not Decimal.TryParse(strW, decW) Then Return False
                    ' The digits are read from the right as hhmmss, so 123456 is 12:34:56.
                    ' Entering 12:60 becomes 1260, which reads as 60 seconds and fails.
                    If decW \ 10000 > 23 Or (decW \ 100) Mod 100 > 59 Or decW Mod 100 > 59 Then Return False
                Case Else
                    ' Text modes check only the byte length, where full-width characters count as
                    ' two bytes. They return here, before the range and format steps.
                    If NnsMaxByte > 0 And Encoding.GetEncoding("Shift_JIS").GetByteCount(strW) > NnsMaxByte Then Return False
                    Return True
            End Select

            If NnsMaxValue > NnsMinValue And (decW < NnsMinValue Or decW > NnsMaxValue) Then Return False
            ' Time keeps the text as typed. The other numeric modes are rewritten from the parsed
            ' value, so a date entered with slashes is formatted from its digits.
            If NnsFormat <> "" And NnsMode <> USE_MODE.TIME Then Text = Format(decW, NnsFormat)
            Return True
        End Function

        ''' <summary>
        ''' Characters missing from NnsOnlyChar are swallowed before the base handler runs, but
        ''' control keys such as Backspace always pass. A kana character that was not swallowed is
        ''' then raised as a furigana character.
        ''' </summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            '入力可能文字の制限
            If NnsOnlyChar <> "" And Not Char.IsControl(e.KeyChar) And InStr(NnsOnlyChar, e.KeyChar) = 0 Then e.Handled = True
            MyBase.OnKeyPress(e)
            'IMEなし：入力されたカナを読みとする
            If Not e.Handled And (e.KeyChar >= "ぁ"c And e.KeyChar <= "ヶ"c Or e.KeyChar = "ー"c Or e.KeyChar >= "ｦ"c And e.KeyChar <= "ﾟ"c) Then
                ' The range ぁ to ヶ covers hiragana and full-width katakana. ー and half-width kana
                ' are raised too, one character per key press.
                RaiseEvent NnsFurigana(e.KeyChar)
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            ' Clearing the box while it has focus raises an empty reading, so listeners can reset
            ' theirs.
            If Focused And Text = "" Then RaiseEvent NnsFurigana("")
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If NnsNextFocus And e.KeyCode = System.Windows.Forms.Keys.Return And Not e.Handled Then
                ' Enter moves to the next tab stop, wrapping around the form, and is marked
                ' handled.
                FindForm().SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then SelectAll()
        End Sub

    End Class

End Namespace
