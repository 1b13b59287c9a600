' Holds the form's shared state: per-item arrays sized from one item count, the path of an XML
' screen definition, a serializer for XmlData, function-key flags and an Oracle command; the
' constructor builds the designer controls and Dispose releases them.
Option Explicit On 

Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

#Region "定数・変数定義"
	''' <summary>
	''' Instance initializers run in declaration order, so this is already 77 when the arrays below
	''' are sized, giving each 78 elements (indices 0 to 77).
	''' </summary>
	Private mintMax_項目 As Integer = 77	'項目の最大数（全体の項目数）
    Private mudt項目Data(mintMax_項目) As mFrmLD1001.項目		'項目の定義情報
    Public mbln有効(mintMax_項目) As Boolean			'項目入力可フラグ(False=不可、True=可）

	Private cntTextBox(mintMax_項目) As System.Windows.Forms.TextBox

	'画面の定義
	Private mstr画面定義_File As String = "\INI\LD1001_顧客マスタメンテ.xml"

	'項目定義、出力のためのオブジェクトを生成
	Dim Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
	Public mXml画面定義 As XmlData = New XmlData()

	' XmlSerializer オブジェクトの生成
	Dim serializer As XmlSerializer = New XmlSerializer(GetType(XmlData))

	''' <summary>
	''' Upper bound 24 gives 25 flags, indices 0 to 24.
	''' </summary>
	Dim Fkey(24) As Boolean		'新しい機能キー制御

    Dim mconCONTROL As New Control

    '更新系ストアドプロシージャで使うコマンドオブジェクト
    Private mcmdMate As New System.Data.OracleClient.OracleCommand

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
