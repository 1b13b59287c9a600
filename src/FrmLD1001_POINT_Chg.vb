Option Strict Off
Option Explicit On

''' <summary>
''' 顧客ポイント変更画面（Shift+F10 P換算、移行顧客）
''' </summary>
Public Class FrmLD1001_POINT_Chg
    Inherits System.Windows.Forms.Form

    '入力項目
    Public mstrpoint_Chg As String = ""     'ﾎﾟｲﾝﾄ計算式表示
    ''' <summary>
    ''' A value of 2 shows the 換算 button and lets the user edit the old-point box; any other value
    ''' hides the button and makes that box read-only.
    ''' </summary>
    Public mintPoint_ChgType As Integer     '1:ﾎﾟｲﾝﾄ入力 2:換算あり
    Public mlngKYAKU As Long                '顧客コード
    Public mintOldPoint As Integer          '変更前ﾎﾟｲﾝﾄ
    ''' <summary>
    ''' cmd換算_Click reads the SUB and VALUE1 columns of every row, so this table must be set before
    ''' the dialog is shown with type 2.
    ''' </summary>
    Public mdtbPoint As DataTable           'ﾎﾟｲﾝﾄ換算表（SUB以上でVALUE1）

    '出力項目
    Public mblnOutFlag As Boolean
    ''' <summary>
    ''' This is only meaningful when mblnOutFlag is True, because cmdOK_Click sets the flag only
    ''' after parsing this value.
    ''' </summary>
    Public mintNewPoint As Integer

    Friend WithEvents txt変更前ポイント As New TextBox
    Friend WithEvents txt新ポイント As New TextBox
    Friend WithEvents cmd換算 As New Button
    Friend WithEvents cmdOK As New Button
    Friend WithEvents cmdCancel As New Button

    Public Sub New()
        Me.Text = "ポイント変更"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(420, 200)
        Me.Font = New Font("MS UI Gothic", 11)
        Me.AcceptButton = cmdOK
        Me.CancelButton = cmdCancel
        txt変更前ポイント.SetBounds(150, 70, 120, 24)
        txt新ポイント.SetBounds(150, 100, 120, 24)
        cmd換算.SetBounds(290, 98, 100, 28)
        cmd換算.Text = "換算"
        cmdOK.SetBounds(190, 150, 100, 32)
        cmdOK.Text = "OK"
        cmdCancel.SetBounds(300, 150, 100, 32)
        cmdCancel.Text = "キャンセル"
        Me.Controls.AddRange(New Control() {txt変更前ポイント, txt新ポイント, cmd換算, cmdOK, cmdCancel})
    End Sub

    Private Sub FrmLD1001_POINT_Chg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lbl As Label
        ' The labels are built at Load rather than in the constructor, so the caller must set
        ' mlngKYAKU and mstrpoint_Chg between New and ShowDialog.
        Dim strText() As String = {"顧客コード : " & Format(mlngKYAKU, "#0"), mstrpoint_Chg, "変更前ポイント :", "新ポイント :"}
        For i As Integer = 0 To 3
            lbl = New Label
            lbl.SetBounds(20, 10 + i * 30, If(i >= 2, 120, 380), 24)
            lbl.Text = strText(i)
            Me.Controls.Add(lbl)
        Next
        ' The flag is reset here, so closing the form in any way other than OK reports False.
        mblnOutFlag = False
        cmd換算.Visible = (mintPoint_ChgType = 2)
        '換算ありのときは換算するﾎﾟｲﾝﾄを入力できる（渡されなければ0から）
        txt変更前ポイント.ReadOnly = (mintPoint_ChgType <> 2)
        txt変更前ポイント.Text = Format(mintOldPoint, "#,##0")
        ' The old point is shown with "#,##0", but the new point is prefilled with "0" and no
        ' separators so that Integer.TryParse in cmdOK_Click accepts it; an old point of 0 leaves
        ' the box blank.
        txt新ポイント.Text = If(mintOldPoint = 0, "", Format(mintOldPoint, "0"))
    End Sub

    '換算表で入力された変更前ﾎﾟｲﾝﾄ以下の最大のSUBのVALUE1を新ﾎﾟｲﾝﾄとする（最小のSUB未満は0）
    Private Sub cmd換算_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd換算.Click
        Dim intSUB As Integer = -1
        ' Commas are removed first because the box is displayed with "#,##0", and the parsed value
        ' overwrites mintOldPoint.
        If Integer.TryParse(Replace(txt変更前ポイント.Text, ",", ""), mintOldPoint) = False Then
            txt変更前ポイント.Focus()
            Exit Sub
        End If
        txt新ポイント.Text = "0"
        For Each row As DataRow In mdtbPoint.Rows
            ' For example, with SUB 100 giving VALUE1 1 and SUB 500 giving VALUE1 6, an old point
            ' of 620 gives 6 and 50 leaves "0"; row order does not matter because intSUB tracks
            ' the largest match.
            If row("SUB") <= mintOldPoint And row("SUB") > intSUB Then
                intSUB = row("SUB")
                txt新ポイント.Text = Format(row("VALUE1"), "0")
            End If
        Next
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Text that does not parse keeps the dialog open with mblnOutFlag still False.
        If Integer.TryParse(txt新ポイント.Text, mintNewPoint) = False Then
            txt新ポイント.Focus()
            Exit Sub
        End If
        mblnOutFlag = True
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
