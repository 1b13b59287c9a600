' Partial form code for a customer screen that logs changes to a customer's point total, assigns
' the next customer code and edits six free-text notes stored in table KMFLID. A point change is
' written through a ClsURTZ object as one trailer record, and is committed only after both of that
' object's writes succeed. For the notes, the dialog's boxes are filled by FncSQL_Read_Exec and
' the dialog is shown; on save the row is replaced by a delete and then an insert through
' FncSQL_write_Exec. These routines share the form's mcmdMate, drdMate and mtrnOracle, so each
' reader must be closed before the next write, and an uncommitted write is finished by the next
' one.
Option Strict On
Option Explicit On

Imports System.Data.OracleClient
Imports cntHaedPanel
Imports cntFkeyPanel
Imports NnsTextBox

Imports LD1001.FrmLD1101_詳細

Imports clsKmfLD
Imports clsSKMF
Imports clsURTZ

Partial Public Class mFrmLD1001
    Inherits System.Windows.Forms.Form

    '構造体の作成
    Public Structure XmlData
        ''会社
        Dim Xml会社 As String
        ''顧客CD
        Dim Xml顧客 As String
        ''登録日
        Dim Xml登録日 As String
        Dim Xml最終買上日 As String
        Dim Xml削除日 As String
        Dim Xml履歴 As String
        Dim Xml顧客名 As String
        Dim Xmlカナ As String
        Dim Xml電話番号 As String
        Dim XmlFAX番号 As String
        Dim Xml携帯番号 As String
        Dim Xmlメール As String
        Dim Xmlメール1 As String
        Dim Xml郵便番号 As String
        Dim Xml住所1 As String
        Dim Xml住所2 As String
        Dim Xml住所3 As String
        Dim Xml親番号 As String
        Dim Xml加入店 As String
        Dim Xml担当者 As String
        Dim Xml紹介者 As String
        Dim Xml入会日 As String
        Dim Xml買上集計 As String
        Dim XmlDM送付 As String
        Dim Xmlメール送付 As String
        Dim Xml顧客名属性 As String
        Dim Xml生年月日 As String
        Dim Xml性別 As String
        Dim Xml結婚 As String
        Dim Xml職業 As String
        Dim Xml地区 As String
        Dim Xmlランク As String
        Dim Xml自由1 As String
        Dim Xml自由2 As String
        Dim Xml自由3 As String
        Dim Xml自由4 As String
        Dim Xml自由5 As String
        Dim Xml自由6 As String
        Dim Xml顧客名売掛 As String
        Dim Xml売掛 As String
        Dim Xml売掛親コード As String
        Dim Xml得意先 As String
        Dim Xml限度額 As String
        Dim Xml締日1 As String
        Dim Xmlサイト1 As String
        Dim Xml締日2 As String
        Dim Xmlサイト2 As String
        Dim Xml締日3 As String
        Dim Xmlサイト3 As String
        Dim Xml締日4 As String
        Dim Xmlサイト4 As String
        Dim Xml顧客名その他 As String
        Dim Xml売価区分 As String
        Dim Xml最終ポイント日 As String
        Dim Xml最終ポイント As String
        Dim Xml備考 As String
        Dim Xmlポイントランク As String
        Dim Xml最終ポイント時 As String
        Dim Xml有効日 As String
        Dim Xml預りポイント As String
        Dim Xml利用カード As String

        Dim XmlRTEL As String
        Dim XmlRKANA As String
        Dim XmlRNAME As String
        Dim XmlRZIP As String
        Dim XmlRADDR1 As String
        Dim XmlRADDR2 As String
        Dim XmlDMSW As String
        Dim XmlMEMO2 As String
        Dim XmlSIZE1 As String
        Dim XmlSIZE2 As String
        Dim XmlSIZE3 As String
        Dim XmlSIZE4 As String
        Dim XmlSIZE5 As String
        Dim XmlPARKING As String
        Dim XmlRYOSYU As String
        Dim XmlUTANTO As String
    End Structure

    Public Structure 項目
        Public mstrName As String

        '項目標準レイアウト値
        Public mintLevel As Integer
        Public mintTag As Integer
        Public mintLine As Integer
        Public mintPos1 As Integer
        Public mintPos2 As Integer
        Public mintPos3 As Integer
        Public mintPos4 As Integer
        Public mintIndex As Integer

        '項目制御データ
        Public mintTabStop As Integer
        Public mintHome As Integer

        '項目新規データ
        Public mstrNewSet As String

        '数値テキストボックス
        Public mstrMemo1 As String
        Public mstrMemo2 As String
    End Structure


    ''' <summary>
    ''' Logs a point change as one history record of kind 28, only when the old and new values
    ''' differ. The record holds the old value, the new value and their difference: old 120 and new
    ''' 150 give DecDATA7 = 30, and old 150 and new 100 give -50.
    ''' </summary>
    Private Sub sub顧客ポイント履歴(ByVal intOld As Integer, ByVal intNew As Integer)

        ' Both sequence values are requested before the comparison, so they are fetched even when
        ' the points did not change. The 999 value becomes the slip number and the 888 value the
        ' monitor sequence.
        Call gobjCommDB.pfcGetUriitzSEQ_999()
        Dim intUritzSEQ_999 As Integer = gobjCommDB.mintUritzSEQ_999
        Call gobjCommDB.pfcGetUritzSEQ_888()
        Dim intMoniterSEQ As Integer = gobjCommDB.mintUritzSEQ_888

        If intOld <> intNew Then
            Dim wcls As New clsURTZ.ClsURTZ
            With wcls
                .mcnnMate = gobjCommDB.mcnnMate
                .mobjcommDB = gobjCommDB
                .mobjKMF.mcnnMate = gobjCommDB.mcnnMate
                .mobjKMF.mobjcommDB = gobjCommDB
                .mintSysDate = CInt(Format(Now(), "yyyyMMdd"))
                .mintSysTime = CInt(Format(Now(), "HHmmss"))
                .mintMoniterSEQ = intMoniterSEQ

                'ヘッダ
                .mintM_udt_Max = 0


                'ボディ
                .mintMB_udt_Max = 0


                'トレーラー
                .mintT_udt_Max = 1
                ' Only the trailer carries data, because the header and body counts are zero.
                ' ReDim (1) gives indexes 0 and 1, and only index 1 is filled and written.
                ReDim .mudtT(1)
                .mintKaisya = gintIni会社          '会社
                .mlngTANTO = CLng(CntHP.mcntHP_NAME(8))  '担当者
                With .mudtKey
                    .intS_DATE = CInt(Format(Now(), "yyyyMMdd"))  '発生日付
                    .intTENPO = gintIni店舗   '店舗ｺｰﾄﾞ
                    .intREGNO = gintIni端末    '端末
                    .intKUBN = 28
                    ' Val turns empty or non-numeric history-code text into 0. CLng on the
                    ' customer code on the next line raises an exception for such text, so a
                    ' numeric customer code must be present.
                    .lngKYAKU = CLng(Val(txt履歴コード.Text))
                    .lngCCD = CLng(txt顧客コード.Text) '顧客CD
                    .intDDATE = .intS_DATE
                    .intDENP = intUritzSEQ_999
                End With
                With .mudtT(1)
                    .intKYKSO = 0
                    .intUTIME = CInt(Format(Now(), "HHmmss"))  '発生時刻
                    .intDKUBN = 28
                    .DecDATA1 = intOld
                    .DecDATA5 = intNew
                    .DecDATA7 = intNew - intOld
                End With

                .mintTNMTNO = gintIni端末
                .mstrPGMID = gstrPGMID
                ' The transaction is opened on the form's connection. It is committed only when
                ' both the trailer write and the sales-total history write return True.
                .mtrnOracle = mcnnMate.BeginTransaction


                Call .subMakeSQL_Insert_T(1)

                If .FncSQL_Write_Exec Then
                    If .Fnc売上合計履歴_Write_Syori(1, 1) Then
                        .mtrnOracle.Commit()
                    End If
                End If


            End With
            wcls = Nothing
        End If
    End Sub

    Private Sub Sub顧客自動採番()
        ' Automatic numbering runs only when gintNewKokyakuCD is 1. Any other value leaves the
        ' customer code field as it is.
        Select Case gintNewKokyakuCD
            Case Is = 1
                Call Sub顧客自動採番_Last()
        End Select
    End Sub

    Private Sub Sub顧客自動採番_Last()

        Dim lngCD As Long
        With gobjKmf
            .mintKaisya = gintIni会社               'KAISYA

            If .FncKokyaku_Last_CD() Then
                ' The next code is the last code plus one, written without padding or separators:
                ' a last code of 1234 gives "1235". When no last code is found, the field keeps
                ' its text.
                lngCD = .mlngCCd + CLng(1)           '次コード設定
                txt顧客コード.Text = Format(lngCD, "#0")
                ' This runs the same handling as when the user leaves the code field by hand.
                Call sub顧客コード_LostFocus()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the six-note dialog for one customer and saves its text when the user chose to write.
    ''' The point panel is refreshed at the end whether or not anything was shown or saved.
    ''' </summary>
    Private Sub Sub詳細表示処理(ByVal lngKYAKU As Long)
        With Frm詳細
            '初期化
            .txtTEXT1.Text = ""
            .txtTEXT2.Text = ""
            .txtTEXT3.Text = ""
            .txtTEXT4.Text = ""
            .txtTEXT5.Text = ""
            .txtTEXT6.Text = ""

            ' FndKMFLID_GET returns True whether or not a row exists, and False only when the
            ' read fails, so the dialog does not open blank over notes it could not read.
            If FndKMFLID_GET(lngKYAKU) = True Then
                '表示
                .ShowDialog()
                If .mblnWrite = True Then
                    ' Saving replaces the row by delete then insert in one transaction: the
                    ' delete is committed only with the insert, which runs whenever the delete
                    ' executed, even if the delete matched no row.
                    If FncKMFLID_Delete(lngKYAKU) Then
                        Call FncKMFLID_Insert(lngKYAKU)
                    End If
                End If
            End If
        End With
        ''顧客ポインﾄ
        Call CntFP.cntsubFP_Disp(1)
    End Sub

    Private Function FndKMFLID_GET(ByVal lngKYAKU As Long) As Boolean
        FndKMFLID_GET = True

        Dim strSQL As String = ""
        strSQL = " SELECT "
        ' NVL turns a null column into a single space. This keeps CStr from meeting a DBNull, and
        ' an empty note comes back as one space.
        strSQL = strSQL & "  NVL(TEXT1, ' ') AS TEXT1 "
        strSQL = strSQL & " ,NVL(TEXT2, ' ') AS TEXT2 "
        strSQL = strSQL & " ,NVL(TEXT3, ' ') AS TEXT3 "
        strSQL = strSQL & " ,NVL(TEXT4, ' ') AS TEXT4 "
        strSQL = strSQL & " ,NVL(TEXT5, ' ') AS TEXT5 "
        strSQL = strSQL & " ,NVL(TEXT6, ' ') AS TEXT6 "
        strSQL = strSQL & " FROM KMFLID "
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & "       KAISYA = " & gintIni会社
        strSQL = strSQL & "   AND CD     = " & lngKYAKU
        If FncSQL_Read_Exec(strSQL) Then
            With drdMate
                ' Only the first row is read. With no row, the boxes keep the empty text the
                ' caller set.
                If .Read = True Then
                    Frm詳細.txtTEXT1.Text = CStr(.Item("TEXT1"))
                    Frm詳細.txtTEXT2.Text = CStr(.Item("TEXT2"))
                    Frm詳細.txtTEXT3.Text = CStr(.Item("TEXT3"))
                    Frm詳細.txtTEXT4.Text = CStr(.Item("TEXT4"))
                    Frm詳細.txtTEXT5.Text = CStr(.Item("TEXT5"))
                    Frm詳細.txtTEXT6.Text = CStr(.Item("TEXT6"))
                End If
            End With
        End If
        ' The reader is closed after every read so the connection is free for the delete and
        ' insert that may follow. A failed read has no reader.
        If drdMate Is Nothing Then Return False
        drdMate.Close()
    End Function

    Private Function FncKMFLID_Delete(ByVal lngKYAKU As Long) As Boolean
        FncKMFLID_Delete = True
        Dim strSQL As String = ""
        strSQL = ""
        strSQL = strSQL & " DELETE FROM KMFLID "
        strSQL = strSQL & "  WHERE "
        strSQL = strSQL & "       KAISYA = " & gintIni会社
        strSQL = strSQL & "   AND CD     = " & lngKYAKU

        ' Passing False leaves the delete uncommitted, so the following insert commits it. On
        ' failure, the write routine has already rolled it back.
        If FncSQL_write_Exec(strSQL, False) Then
        Else
            FncKMFLID_Delete = False
        End If
    End Function

    Private Function FncKMFLID_Insert(ByVal lngKYAKU As Long) As Boolean
        FncKMFLID_Insert = True
        Dim strSQL As String = ""

        strSQL = strSQL & "INSERT INTO KMFLID ( "
        strSQL = strSQL & "  KAISYA "
        strSQL = strSQL & " ,CD "
        strSQL = strSQL & " ,TEXT1 "
        strSQL = strSQL & " ,TEXT2 "
        strSQL = strSQL & " ,TEXT3 "
        strSQL = strSQL & " ,TEXT4 "
        strSQL = strSQL & " ,TEXT5 "
        strSQL = strSQL & " ,TEXT6 "
        strSQL = strSQL & " ,SETDATE "
        strSQL = strSQL & " ,HENDATE "
        strSQL = strSQL & " ,KOSDATE "
        strSQL = strSQL & " ,KOSTIME "
        strSQL = strSQL & " ,TNMTNO  "
        strSQL = strSQL & " ,PGMID   "
        strSQL = strSQL & ") VALUES("
        With Frm詳細
            strSQL = strSQL & gintIni会社
            strSQL = strSQL & "," & lngKYAKU
            ' Each single quote is doubled for the SQL literal, so it's is sent as 'it''s'.
            strSQL = strSQL & ", '" & Replace(.txtTEXT1.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(.txtTEXT2.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(.txtTEXT3.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(.txtTEXT4.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(.txtTEXT5.Text, "'", "''") & "'"
            strSQL = strSQL & ", '" & Replace(.txtTEXT6.Text, "'", "''") & "'"
            ' SETDATE and KOSDATE get today's date as yyyyMMdd, and HENDATE is 0. KOSTIME gets the
            ' time as HHmmss, so 09:30:15 is sent as the number 093015.
            strSQL = strSQL & "," & Format(Now(), "yyyyMMdd")
            strSQL = strSQL & ",0 "
            strSQL = strSQL & "," & Format(Now(), "yyyyMMdd")
            strSQL = strSQL & "," & Format(Now(), "HHmmss")
            strSQL = strSQL & "," & gintIni端末
            strSQL = strSQL & ", '" & gstrPGMID & "'"
            strSQL = strSQL & ")"
        End With

        ' The default commit ends the transaction the delete left open, so the delete and the
        ' insert become permanent together.
        If FncSQL_write_Exec(strSQL) Then

        Else
            FncKMFLID_Insert = False
        End If
    End Function

#Region "SELECT実行2 戻り値:if SQL挿入再帰処理"
    ''' <summary>
    ''' On success the reader stays open in drdMate whether or not rows were found, and the caller
    ''' must close it before the next command on the connection. Returns True only when the query
    ''' has rows. An exception logs the SQL, clears drdMate and returns False.
    ''' </summary>
    Private Function FncSQL_Read_Exec(ByVal strSQL As String) As Boolean
        Try
            With mcmdMate
                .CommandText = strSQL
                .Connection = mcnnMate
            End With
            drdMate = mcmdMate.ExecuteReader()
            If drdMate.HasRows() Then
                Return True
            Else
                Return False
            End If
        Catch oExcept As Exception
            drdMate = Nothing
            Call gobjCommDB.psbログ出力ERR(gstrPGMID, strSQL, Nothing)
            Return False
        End Try
    End Function
#End Region
    'SQL実行 Write
    Public Function FncSQL_write_Exec(ByVal strSQL As String, Optional ByVal blnCommit As Boolean = True) As Boolean
        Dim wintRecordSu As Integer
        ' A write with blnCommit False leaves its transaction open, and the next write runs in
        ' it and commits or rolls back both.
        If mtrnOracle Is Nothing Then mtrnOracle = mcnnMate.BeginTransaction
        Try
            With mcmdMate
                .CommandType = CommandType.Text
                .CommandText = strSQL
                .Connection = mcnnMate
                '↑ここまで
            End With
            ' The command is bound to whatever transaction is pending, so a write after an
            ' uncommitted one joins the same transaction.
            mcmdMate.Transaction = mtrnOracle
            wintRecordSu = mcmdMate.ExecuteNonQuery
            If blnCommit Then
                mtrnOracle.Commit()
                mtrnOracle = Nothing
            End If
            Return True
        Catch oExcept As Exception
            ' A failure rolls back everything pending in the shared transaction, including an
            ' earlier uncommitted delete. The transaction is then cleared so the next write starts
            ' a new one.
            mtrnOracle.Rollback()
            mtrnOracle = Nothing
            Call gobjCommDB.psbログ出力ERR(gstrPGMID, strSQL, Nothing)
            Return False
        End Try
    End Function
End Class
