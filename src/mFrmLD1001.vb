' Declares the controls and form-level state of the Windows Forms customer management screen
' mFrmLD1001. The fields are a designer-style component container, a set of WithEvents labels, and
' an integer mode with eight named values. It also holds a path string, three Boolean flags, four
' Integer fields, and an Oracle reader and transaction. Because the class is Partial, every part
' of mFrmLD1001 shares these fields.
Imports System.Text
Imports System.Xml.Serialization
Imports System.Data.OracleClient

''' <summary>
''' 顧客管理画面クラス(Form)
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Holds designer-managed components; it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods in this class attach to these labels through Handles clauses, and
    ''' assigning a different label to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lblポイントランク As System.Windows.Forms.Label
    Friend WithEvents lbl最終ポイント時間 As System.Windows.Forms.Label
    Friend WithEvents lbl有効日 As System.Windows.Forms.Label
    Friend WithEvents lbl備考 As System.Windows.Forms.Label
    Friend WithEvents lblFAX番号 As System.Windows.Forms.Label
    Friend WithEvents lbl紹介者名 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者名 As System.Windows.Forms.Label
    Friend WithEvents lbl親番号名 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者 As System.Windows.Forms.Label
    Friend WithEvents lbl紹介者 As System.Windows.Forms.Label
    Friend WithEvents lbl親番号 As System.Windows.Forms.Label
    Friend WithEvents lblメールアドレス１ As System.Windows.Forms.Label
    Friend WithEvents lblメールアドレス As System.Windows.Forms.Label
    Friend WithEvents lbl性別コメント As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents lbl生年月日 As System.Windows.Forms.Label
    Friend WithEvents lblDMコメント As System.Windows.Forms.Label
    Friend WithEvents lblDM As System.Windows.Forms.Label
    Friend WithEvents lbl履歴名前 As System.Windows.Forms.Label
    Friend WithEvents lblご利用カード As System.Windows.Forms.Label
    Friend WithEvents lblカード名 As System.Windows.Forms.Label
    Friend WithEvents lbl預りポイント As System.Windows.Forms.Label
    Friend WithEvents lblRADDR2 As System.Windows.Forms.Label
    Friend WithEvents lblRNAME As System.Windows.Forms.Label
    Friend WithEvents lblRADDR1 As System.Windows.Forms.Label
    Friend WithEvents lblRKANA As System.Windows.Forms.Label
    Friend WithEvents lblRTEL As System.Windows.Forms.Label
    Friend WithEvents lblDMSW As System.Windows.Forms.Label
    Friend WithEvents lblRZIP As System.Windows.Forms.Label
    Friend WithEvents lblMEMO2 As System.Windows.Forms.Label
    Friend WithEvents lblUTANTO As System.Windows.Forms.Label
    Friend WithEvents lblRYOSYU As System.Windows.Forms.Label
    Friend WithEvents lblPARKING As System.Windows.Forms.Label
    Friend WithEvents lblSIZE1 As System.Windows.Forms.Label
    Friend WithEvents lblSIZE5 As System.Windows.Forms.Label
    Friend WithEvents lblSIZE4 As System.Windows.Forms.Label
    Friend WithEvents lblSIZE3 As System.Windows.Forms.Label
    Friend WithEvents lblSIZE2 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' An Integer field starts at 0, which equals the フリー constant below until another value is
    ''' stored.
    ''' </summary>
    Private mint処理区分 As Integer
    ''' <summary>
    ''' The eight Private constants have the distinct values 0 through 7, so each can be told apart
    ''' in a comparison or Select Case.
    ''' </summary>
    Private Const フリー As Integer = 0
    Private Const 新規 As Integer = 1
    Private Const 変更 As Integer = 2
    Private Const 削除 As Integer = 3
    Private Const 出力 As Integer = 4
    Private Const 印字 As Integer = 5
    Private Const 設定 As Integer = 6
    Private Const 消去 As Integer = 7
    Private mstrXml画面定義_File As String
    ''' <summary>
    ''' Boolean fields start False until set.
    ''' </summary>
    Private mblnChk_Cancel As Boolean
    Private mblnERR_On As Boolean
    Private mblnEnd As Boolean
    ''' <summary>
    ''' These four Integer fields default to 0.
    ''' </summary>
    Private mintLastFieldOfMain As Integer
    Private mintLastFieldOfAttr As Integer
    Private mintLastFieldOfKake As Integer
    Private mintLastFieldOfEtc As Integer
    ''' <summary>
    ''' Kept as fields rather than locals, so a reader or transaction opened in one method stays
    ''' reachable from another until it is closed or committed.
    ''' </summary>
    Private drdMate As OracleDataReader
    Private mtrnOracle As OracleTransaction

End Class
