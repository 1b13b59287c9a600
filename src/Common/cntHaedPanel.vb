Namespace cntHaedPanel

    ''' <summary>
    ''' ヘッダーパネル：0 画面名、1 システム名、2 バージョン、3～4 店舗、5～6 端末、7～9 担当者
    ''' </summary>
    Public Class cntHeadPanel
        Inherits UserControl

        ''' <summary>
        ''' Text for the ten labels by the index order above. Setting it changes nothing on screen
        ''' until mcntHP_Disp runs.
        ''' </summary>
        Public mcntHP_NAME(9) As String

        Private lblName(9) As Label
        ''' <summary>
        ''' mintX and mintY give each label's fixed position by the same index, so both need ten
        ''' entries to match lblName.
        ''' </summary>
        Private ReadOnly mintX() As Integer = {10, 560, 860, 250, 330, 420, 500, 600, 670, 740}
        Private ReadOnly mintY() As Integer = {14, 10, 10, 62, 62, 62, 62, 62, 62, 62}

        Public Sub New()
            For i As Integer = 0 To 9
                lblName(i) = New Label
                lblName(i).AutoSize = True
                lblName(i).Location = New Point(mintX(i), mintY(i))
                Controls.Add(lblName(i))
            Next
            ' Only the screen title gets the large bold font.
            lblName(0).Font = New Font(Font.FontFamily, 18, FontStyle.Bold)
            mcntHP_Init()
        End Sub

        Public Sub mcntHP_Init()
            For i As Integer = 0 To 9
                mcntHP_NAME(i) = ""
            Next
        End Sub

        Public Sub mcntHP_Disp()
            For i As Integer = 0 To 9
                lblName(i).Text = mcntHP_NAME(i)
            Next
        End Sub

    End Class

End Namespace
