Imports System.IO
Imports System.Xml.Serialization

Namespace clsCommDB

    ''' <summary>
    ''' 共通DBクラス：初期設定ファイル、DB接続、システム日付、メッセージ、ログ、採番
    ''' </summary>
    Public Class mclsCommDB

        '初期設定ファイルの項目
        Public Structure 初期設定
            Public Xml会社 As String
            Public Xml店舗 As String
            Public Xml名称 As String
            Public Xml端末 As String
            Public Xml端末名称 As String
            Public Xml担当者 As String
            Public Xml複数起動 As String
            Public Xmlオラクル As String
            Public XmlCSV_READ_PATH As String
            Public XmlCSV_READ_PATHLast As String
            Public XmlCSV_READ_Last As String
            Public XmlCSV_WRITE_PATH As String
            Public XmlCSV_WRITE_PATHLast As String
            Public XmlCSV_WRITE_Last As String
            Public XmlEXCEL_PATH As String
            Public XmlPDF_PATH As String
            Public XmlLOG_PATH As String
            Public XmlLOG As String
            Public Xml端末Level As String
            Public Xml担当Level As String
            Public XmlメンテMode As String
            Public Xml実行チェック As String
            Public XmlSuperPassWord As String
            Public XmlPrintNo As String
            Public Xml検索 As String
            Public Xml処理店舗 As String
        End Structure

        ''' <summary>
        ''' Appended directly to mstrPATH, so mstrPATH must be set before the settings are read or
        ''' written.
        ''' </summary>
        Public Const 初期設定_File As String = "\INI\初期設定.xml"

        Public mstrPATH As String = ""
        ''' <summary>
        ''' Replaced as a whole by each successful read, and left as it was when a read fails.
        ''' </summary>
        Public Xml初期設定 As New 初期設定
        ''' <summary>
        ''' Replaced by pfcDBOpen. The commands in the other classes here run on this connection.
        ''' </summary>
        Public mcnnMate As New OracleConnection

        ''' <summary>
        ''' Filled by pfcGetSysdate as an eight-digit year-month-day integer; mintSYSDATE_Time holds
        ''' a six-digit hhmmss integer.
        ''' </summary>
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer

        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""

        Public mintUritzSEQ_999 As Integer
        Public mintUritzSEQ_888 As Integer

        ''' <summary>
        ''' A single serializer for the settings structure, shared by the read and the write.
        ''' </summary>
        Private ReadOnly serializer As New XmlSerializer(GetType(初期設定))

        '初期設定ファイルの読込
        Public Function pfc共通開始(ByVal objForm As Object) As Boolean
            ' Any read or parse error returns False instead of throwing. objForm is not used.
            Try
                Using sr As New StreamReader(mstrPATH & 初期設定_File)
                    Xml初期設定 = CType(serializer.Deserialize(sr), 初期設定)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '初期設定ファイルの書込
        Public Sub psb共通終了()
            ' Overwrites the settings file with the current values. Errors here are not caught.
            Using sw As New StreamWriter(mstrPATH & 初期設定_File, False)
                serializer.Serialize(sw, Xml初期設定)
            End Using
        End Sub

        'DB接続
        Public Function pfcDBOpen() As Boolean
            Try
                ' A new connection is built from the connection string in the settings, so pfc共通開始
                ' must run first.
                mcnnMate = New OracleConnection(Xml初期設定.Xmlオラクル)
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                ' The failure is logged with DBOpen in the program column and the exception
                ' message in the SQL column.
                Call psbログ出力ERR("DBOpen", ex.Message, Nothing)
                Return False
            End Try
        End Function

        'サーバのシステム日付・時刻
        Public Sub pfcGetSysdate()
            Dim cmd As New OracleCommand("SELECT CURRENT_TIMESTAMP FROM DUAL", mcnnMate)
            ' Taken from the database server, so every terminal stamps the same clock.
            Dim dtmNow As DateTime = CDate(cmd.ExecuteScalar())
            mintSYSDATE = CInt(Format(dtmNow, "yyyyMMdd"))
            ' For example, 13:05:09 becomes 130509.
            mintSYSDATE_Time = CInt(Format(dtmNow, "HHmmss"))
        End Sub

        'メッセージ取得
        Public Function FncGET_MSG(ByVal intMSG1 As Integer, ByVal intMSG2 As Integer) As Boolean
            ' Cleared first, so a message number that is not found leaves both texts empty.
            mstrMsg_1 = ""
            mstrMsg_2 = ""
            Dim cmd As New OracleCommand("SELECT MSG1, MSG2 FROM MSGMF WHERE MSGNO1 = :no1 AND MSGNO2 = :no2", mcnnMate)
            cmd.Parameters.AddWithValue("no1", intMSG1)
            cmd.Parameters.AddWithValue("no2", intMSG2)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                If drd.Read() = False Then Return False
                mstrMsg_1 = CStr(drd("MSG1"))
                mstrMsg_2 = CStr(drd("MSG2"))
                Return True
            Finally
                drd.Close()
            End Try
        End Function

        'エラーログ出力
        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strSQL As String, ByVal objErr As Object)
            ' Every error inside is swallowed, so logging never throws to the caller.
            Try
                ' A rooted log path replaces mstrPATH. A relative path is combined under it, and a
                ' missing one logs straight into mstrPATH.
                Dim strDir As String = Path.Combine(mstrPATH, If(Xml初期設定.XmlLOG_PATH, ""))
                Directory.CreateDirectory(strDir)
                ' Appends one tab-separated line: time, program ID, SQL or text, and error detail.
                File.AppendAllText(Path.Combine(strDir, "ERR.log"), Format(Now, "yyyy/MM/dd HH:mm:ss") & vbTab & strPGMID & vbTab & strSQL & vbTab & CStr(If(objErr, "")) & vbCrLf)
            Catch ex As Exception
            End Try
        End Sub

        '売上履歴の伝票番号
        Public Sub pfcGetUriitzSEQ_999()
            mintUritzSEQ_999 = FncNextSEQ(999)
        End Sub

        'モニター番号
        Public Sub pfcGetUritzSEQ_888()
            mintUritzSEQ_888 = FncNextSEQ(888)
        End Sub

        Private Function FncNextSEQ(ByVal intNO As Integer) As Integer
            ' Increments and then reads back on the same connection, returning the new value, so a
            ' counter at 41 returns 42. If no row exists for the number, nothing changes and the
            ' empty scalar converts to 0.
            Dim cmd As New OracleCommand("UPDATE SEQMF SET SEQ = SEQ + 1 WHERE NO = :no", mcnnMate)
            cmd.Parameters.AddWithValue("no", intNO)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "SELECT SEQ FROM SEQMF WHERE NO = :no"
            Return CInt(cmd.ExecuteScalar())
        End Function
    End Class

End Namespace
