Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

#Region "コントロール"
    '2019/03/26 No.55 Mod-Start　項目順修正
    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls with Handles clauses. Assigning
    ''' a new control to a field moves those handlers from the old control to the new one.
    ''' </summary>
    Private WithEvents txt最終ポイント時間 As NnsTextBox.NnsTextBox
    Private WithEvents txt有効日 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考 As NnsTextBox.NnsTextBox
    Private WithEvents txtFAX番号 As NnsTextBox.NnsTextBox
    Private WithEvents txt担当者 As NnsTextBox.NnsTextBox
    Private WithEvents txt紹介者 As NnsTextBox.NnsTextBox
    Private WithEvents txt親番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtメールアドレス１ As NnsTextBox.NnsTextBox
    Private WithEvents txtメールアドレス As NnsTextBox.NnsTextBox
    Private WithEvents txt性別 As NnsTextBox.NnsTextBox
    Private WithEvents txt生年月日 As NnsTextBox.NnsTextBox
    Private WithEvents txtDM As NnsTextBox.NnsTextBox
    Private WithEvents txtご利用カード As NnsTextBox.NnsTextBox
    Private WithEvents txt預りポイント As NnsTextBox.NnsTextBox
    Private WithEvents txtRADDR2 As NnsTextBox.NnsTextBox
    Private WithEvents txtRADDR1 As NnsTextBox.NnsTextBox
    Private WithEvents txtRNAME As NnsTextBox.NnsTextBox
    Private WithEvents txtRKANA As NnsTextBox.NnsTextBox
    Private WithEvents txtRTEL As NnsTextBox.NnsTextBox
    Private WithEvents txtDMSW As NnsTextBox.NnsTextBox
    Private WithEvents txtRZIP As NnsTextBox.NnsTextBox
    Private WithEvents txtMEMO2 As NnsTextBox.NnsTextBox
    Private WithEvents txtUTANTO As NnsTextBox.NnsTextBox
    Private WithEvents txtRYOSYU As NnsTextBox.NnsTextBox
    Private WithEvents txtPARKING As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' The order of these field declarations does not set the screen order or tab order. Windows
    ''' Forms takes those from each control's own properties and from its place in the Controls
    ''' collection.
    ''' </summary>
    Private WithEvents txtSIZE1 As NnsTextBox.NnsTextBox
    Private WithEvents txtSIZE5 As NnsTextBox.NnsTextBox
    Private WithEvents txtSIZE4 As NnsTextBox.NnsTextBox
    Private WithEvents txtSIZE3 As NnsTextBox.NnsTextBox
    Private WithEvents txtSIZE2 As NnsTextBox.NnsTextBox
    '2019/03/26 No.55 Mod-End　項目順修正

#End Region

End Class
