' Loads the screen-definition XML, read as Shift_JIS, into mXml画面定義 and copies each item's
' comma-separated definition into its slot in mudt項目Data before the screen items are laid out. The
' read, the conversion and the layout run in that order inside one Try, so a failure at any step
' shows message 90 and closes the form. SubPoint_Chg_get builds gdtbPoint as a two-column integer
' table keyed on SUB, then has gobjSname fill it for the configured company. The phone, FAX and
' mobile text boxes share one key filter that lets through only digits, hyphen and backspace.
Option Strict Off
Option Explicit On

Imports LD1001.ModLD1001_Main
Imports cntFkeyPanel
Imports System.IO
Imports System.Xml.Serialization
Imports System.Text


Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"

#End Region


#Region "画面定義Read"
    ''' <summary>
    ''' XML画面定義.XMLを読込んで画面項目、及びmudt項目Dataを更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub subXml_画面定義_Read()
        '画面定義ファイル名セット
        mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File

        ' オブジェクトをデシリアライズします
        Dim fs As StreamReader = New StreamReader(mstrXml画面定義_File, Shift_JIS)
        ' Setting up the screen is inside this Try as well as reading the file, so an error while
        ' laying out the screen also produces the read-failure message and closes the form.
        Try
            mXml画面定義 = serializer.Deserialize(fs)

            ' The reader is released as soon as the XML is in memory, before the slower conversion
            ' and layout steps run.
            fs.Close()

            '読込んだXmlをmudt項目Dataにセット
            subXml_to_項目Data()

            '画面項目セット
            Call sub画面項目セット処理()
        Catch ex As System.Exception
            '画面定義ファイルが読込み出来ませんでした.
            If gobjCommDB.FncGET_MSG(90, 0) Then MsgBox(gobjCommDB.mstrMsg_1)

            ' Reached on any exception from deserializing, converting or laying out the screen;
            ' the form closes itself rather than staying open without item definitions.
            fs.Close()
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 読込んだXmlをmudt項目Dataにセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub subXml_to_項目Data()
        '項目数を変更したため
        mudt項目Data(0).mintHome = 14

        ' Slot 0 is not filled from the file; only its mintHome is set above. Slots 1 to 56 are
        ' converted with no Nothing check, so the file is expected to contain all of these
        ' elements.
        sub各項目定義変換処理(mXml画面定義.Xml会社, 1)
        sub各項目定義変換処理(mXml画面定義.Xml顧客, 2)
        sub各項目定義変換処理(mXml画面定義.Xml登録日, 3)
        sub各項目定義変換処理(mXml画面定義.Xml最終買上日, 4)
        sub各項目定義変換処理(mXml画面定義.Xml削除日, 5)
        sub各項目定義変換処理(mXml画面定義.Xml履歴, 6)
        sub各項目定義変換処理(mXml画面定義.Xml顧客名, 7)
        sub各項目定義変換処理(mXml画面定義.Xmlカナ, 8)
        sub各項目定義変換処理(mXml画面定義.Xml電話番号, 9)
        sub各項目定義変換処理(mXml画面定義.XmlFAX番号, 10)
        sub各項目定義変換処理(mXml画面定義.Xml携帯番号, 11)
        sub各項目定義変換処理(mXml画面定義.Xmlメール, 12)
        sub各項目定義変換処理(mXml画面定義.Xmlメール1, 13)
        sub各項目定義変換処理(mXml画面定義.Xml郵便番号, 14)
        sub各項目定義変換処理(mXml画面定義.Xml住所1, 15)
        sub各項目定義変換処理(mXml画面定義.Xml住所2, 16)
        sub各項目定義変換処理(mXml画面定義.Xml住所3, 17)
        sub各項目定義変換処理(mXml画面定義.Xml親番号, 18)
        sub各項目定義変換処理(mXml画面定義.Xml加入店, 19)
        sub各項目定義変換処理(mXml画面定義.Xml担当者, 20)
        sub各項目定義変換処理(mXml画面定義.Xml入会日, 21)
        sub各項目定義変換処理(mXml画面定義.Xml紹介者, 22)
        sub各項目定義変換処理(mXml画面定義.Xml買上集計, 23)
        sub各項目定義変換処理(mXml画面定義.XmlDM送付, 24)
        sub各項目定義変換処理(mXml画面定義.Xmlメール送付, 25)
        sub各項目定義変換処理(mXml画面定義.Xml顧客名属性, 26)
        sub各項目定義変換処理(mXml画面定義.Xml生年月日, 27)
        sub各項目定義変換処理(mXml画面定義.Xml性別, 28)
        sub各項目定義変換処理(mXml画面定義.Xml結婚, 29)
        sub各項目定義変換処理(mXml画面定義.Xml職業, 30)
        sub各項目定義変換処理(mXml画面定義.Xml地区, 31)
        sub各項目定義変換処理(mXml画面定義.Xmlランク, 32)
        sub各項目定義変換処理(mXml画面定義.Xml自由1, 33)
        sub各項目定義変換処理(mXml画面定義.Xml自由2, 34)
        sub各項目定義変換処理(mXml画面定義.Xml自由3, 35)
        sub各項目定義変換処理(mXml画面定義.Xml自由4, 36)
        sub各項目定義変換処理(mXml画面定義.Xml自由5, 37)
        sub各項目定義変換処理(mXml画面定義.Xml自由6, 38)
        sub各項目定義変換処理(mXml画面定義.Xml顧客名売掛, 39)
        sub各項目定義変換処理(mXml画面定義.Xml売掛, 40)
        sub各項目定義変換処理(mXml画面定義.Xml売掛親コード, 41)
        sub各項目定義変換処理(mXml画面定義.Xml得意先, 42)
        sub各項目定義変換処理(mXml画面定義.Xml限度額, 43)
        sub各項目定義変換処理(mXml画面定義.Xml締日1, 44)
        sub各項目定義変換処理(mXml画面定義.Xmlサイト1, 45)
        sub各項目定義変換処理(mXml画面定義.Xml締日2, 46)
        sub各項目定義変換処理(mXml画面定義.Xmlサイト2, 47)
        sub各項目定義変換処理(mXml画面定義.Xml締日3, 48)
        sub各項目定義変換処理(mXml画面定義.Xmlサイト3, 49)
        sub各項目定義変換処理(mXml画面定義.Xml締日4, 50)
        sub各項目定義変換処理(mXml画面定義.Xmlサイト4, 51)
        sub各項目定義変換処理(mXml画面定義.Xml顧客名その他, 52)
        sub各項目定義変換処理(mXml画面定義.Xml売価区分, 53)
        sub各項目定義変換処理(mXml画面定義.Xml最終ポイント日, 54)
        sub各項目定義変換処理(mXml画面定義.Xml最終ポイント, 55)
        sub各項目定義変換処理(mXml画面定義.Xml備考, 56)
        '20111115 ①
        If mXml画面定義.Xmlポイントランク IsNot Nothing Then
            ' From slot 57 on, each element is optional: when it is absent, the slot keeps
            ' whatever it already held, and a definition file without these elements still loads.
            sub各項目定義変換処理(mXml画面定義.Xmlポイントランク, 57)
        End If
        '20111115 ②
        If mXml画面定義.Xml最終ポイント時 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.Xml最終ポイント時, 58)
        End If
        '20111115 ③
        If mXml画面定義.Xml有効日 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.Xml有効日, 59)
        End If
        '20111115 ④
        If mXml画面定義.Xml預りポイント IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.Xml預りポイント, 60)
        End If
        '20111115 ⑤
        If mXml画面定義.Xml利用カード IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.Xml利用カード, 61)
        End If
        '// 20120213 #0000319 mod(E) ↑
        If mXml画面定義.XmlRTEL IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlRTEL, 62)
        End If
        If mXml画面定義.XmlRKANA IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlRKANA, 63)
        End If
        If mXml画面定義.XmlRNAME IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlRNAME, 64)
        End If
        If mXml画面定義.XmlRZIP IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlRZIP, 65)
        End If
        If mXml画面定義.XmlRADDR1 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlRADDR1, 66)
        End If
        If mXml画面定義.XmlRADDR2 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlRADDR2, 67)
        End If
        '20120405 追加
        If mXml画面定義.XmlDMSW IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlDMSW, 68)
        End If
        If mXml画面定義.XmlMEMO2 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlMEMO2, 69)
        End If
        If mXml画面定義.XmlSIZE1 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlSIZE1, 70)
        End If
        If mXml画面定義.XmlSIZE2 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlSIZE2, 71)
        End If
        If mXml画面定義.XmlSIZE3 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlSIZE3, 72)
        End If
        If mXml画面定義.XmlSIZE4 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlSIZE4, 73)
        End If
        If mXml画面定義.XmlSIZE5 IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlSIZE5, 74)
        End If
        If mXml画面定義.XmlPARKING IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlPARKING, 75)
        End If

        '10.00.00.00 ADD 領収書名追加
        If mXml画面定義.XmlRYOSYU IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlRYOSYU, 76)
        End If
        'MOD START 2019/10/29 ロックオプション対応
        If mXml画面定義.XmlUTANTO IsNot Nothing Then
            sub各項目定義変換処理(mXml画面定義.XmlUTANTO, 77)
        End If
        'MOD E.N 2019/10/29 ロックオプション対応
    End Sub

    ''' <summary>
    ''' 各項目定義セット
    ''' </summary>
    ''' <param name="strXmlLine"></param>
    ''' <param name="intI"></param>
    ''' <remarks></remarks>
    Private Sub sub各項目定義変換処理(ByVal strXmlLine As String, ByVal intI As Integer)
        ' Each definition string must split into at least 14 fields, or indexing strBuf raises an
        ' exception that lands in the Catch of subXml_画面定義_Read.
        Dim strBuf() As String
        Dim k As Integer
        k = intI
        strBuf = Split(strXmlLine, ",")
        ' Only the name is trimmed. For example, "A ,1,2,3,4,5,6,7,8,9,10,x,y,z" gives mstrName
        ' "A", mintLevel 1, mintHome 10 and mstrMemo2 "z".
        mudt項目Data(k).mstrName = Trim(strBuf(0))
        ' With Option Strict Off, the text fields are converted to the Integer members implicitly;
        ' a non-numeric field throws and takes the same failure path.
        mudt項目Data(k).mintLevel = strBuf(1)
        mudt項目Data(k).mintTag = strBuf(2)
        mudt項目Data(k).mintLine = strBuf(3)
        mudt項目Data(k).mintPos1 = strBuf(4)
        mudt項目Data(k).mintPos2 = strBuf(5)
        mudt項目Data(k).mintPos3 = strBuf(6)
        mudt項目Data(k).mintPos4 = strBuf(7)
        mudt項目Data(k).mintIndex = strBuf(8)
        mudt項目Data(k).mintTabStop = strBuf(9)
        ' For slots 1 onward, mintHome comes from the file; the fixed value 14 is set only for
        ' slot 0.
        mudt項目Data(k).mintHome = strBuf(10)

        mudt項目Data(k).mstrNewSet = strBuf(11)
        mudt項目Data(k).mstrMemo1 = strBuf(12)
        mudt項目Data(k).mstrMemo2 = strBuf(13)
    End Sub

#End Region


#Region "sysPoint_Chg_Get SUB"
    ''' <summary>
    ''' メンバー変数「gdtbPoint」にデータセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SubPoint_Chg_get()
        ' This is a one-element array because DataTable.PrimaryKey takes an array of columns.
        Dim udtColKEY(0) As DataColumn

        ' Defines the schema: SUB and VALUE1 are both Int32 with default 0, and SUB is the primary
        ' key, so two rows with the same SUB value are rejected.
        With gdtbPoint
            .Clear()
            '主キーの設定
            udtColKEY(0) = .Columns.Add("SUB", GetType(System.Int32))
            .Columns("SUB").DefaultValue = 0
            .PrimaryKey = udtColKEY
            .Columns.Add("VALUE1", GetType(System.Int32))
            .Columns("VALUE1").DefaultValue = 0
            ' Leaves the table with its columns but no rows, ready to be filled.
            .Clear()
        End With

        ' The company is assigned before the fetch so that it is already in place when gdtbPoint
        ' is filled with master 74.
        With gobjSname
            '会社
            .mintKaisya = gintIni会社
            ' (ポイント変換マスタ "74")
            .FncSubValue1_Get(gdtbPoint, 74)
        End With
    End Sub
#End Region


    ''' <summary>
    ''' Returning True from fncKeyControl sets e.Handled, which drops the keystroke before it
    ''' reaches the text box.
    ''' </summary>
    Private Sub txt電話番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt電話番号.KeyPress
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub

    Private Sub txtFAX番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFAX番号.KeyPress
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub

    Private Sub txt携帯番号_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt携帯番号.KeyPress
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub

    ''' <summary>
    ''' Returns True to reject a key. Backspace and "-" are always accepted. Other characters are
    ''' compared as strings against "0" and "9": "5" falls within that range and is accepted, while
    ''' "a" sorts above "9" and is rejected.
    ''' </summary>
    Private Function fncKeyControl(ByRef objtext As Object, ByRef KeyChar As Char) As Boolean
        Select Case KeyChar
            Case Chr(Keys.Back), "-"
                '入力を許可
            Case Else
                If KeyChar < CStr(0) Or KeyChar > CStr(9) Then
                    Return True
                End If
        End Select

        ' Reached for backspace, hyphen and characters from "0" to "9".
        Return False
    End Function

End Class
