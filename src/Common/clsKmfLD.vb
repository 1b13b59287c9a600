Imports System.Collections.Generic
Imports System.Reflection

Namespace clsKmfLD

    ''' <summary>
    ''' 顧客マスタ（KMF）：キーは会社・顧客コード。列名はDataの項目名から型の接頭辞（4文字）を除いたもの
    ''' </summary>
    Public Class mclsKmfLD

        ''' <summary>
        ''' Each field name is a column name behind a four-character prefix (mint, mlng, mstr,
        ''' mdec). FncField and Fnc全列 rely on every field keeping a prefix of exactly that length.
        ''' </summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mlngCCD As Long
            Public mlngCD As Long
            Public mstrNM As String
            Public mstrKANA As String
            Public mstrTEL As String
            Public mstrFAX As String
            Public mstrKEITAI As String
            Public mstrMAIL As String
            Public mstrMAIL1 As String
            Public mstrZIPCD As String
            Public mstrADDR1 As String
            Public mstrADDR2 As String
            Public mstrADDR3 As String
            Public mlngOYACD As Long
            Public mintTENPO As Integer
            Public mintTANTO As Integer
            Public mlngSYOKAISYA As Long
            Public mintNYUKAI As Integer
            Public mintKAKFLG As Integer
            Public mintDMFLG As Integer
            Public mintMAILFLG As Integer
            Public mintMEIFLG As Integer
            Public mintTYMD As Integer
            Public mintSEX As Integer
            Public mintMARR As Integer
            Public mintSYKGYO As Integer
            Public mintCHIKU As Integer
            Public mintRANK As Integer
            Public mintSKUBN1 As Integer
            Public mintSKUBN2 As Integer
            Public mintSKUBN3 As Integer
            Public mintSKUBN4 As Integer
            Public mintSKUBN5 As Integer
            Public mintSKUBN6 As Integer
            Public mintBKKUBN As Integer
            Public mintKYAKUKUBN As Integer
            Public mlngUOYACD As Long
            Public mdecGENDO As Decimal
            Public mintSIME1 As Integer
            Public mintSITE1 As Integer
            Public mintSIME2 As Integer
            Public mintSITE2 As Integer
            Public mintSIME3 As Integer
            Public mintSITE3 As Integer
            Public mintSIME4 As Integer
            Public mintSITE4 As Integer
            Public mintPointNoR As Integer
            Public mintPDATE As Integer
            Public mintPOINT As Integer
            Public mstrMEMO As String
            Public mintPRANK As Integer
            Public mintPTIME As Integer
            Public mintYukoDate As Integer
            Public mintMyCard As Integer
            Public mstrRTEL As String
            Public mstrRKANA As String
            Public mstrRNAME As String
            Public mstrRZIPCD As String
            Public mstrRADDR1 As String
            Public mstrRADDR2 As String
            Public mintDMSW As Integer
            Public mstrMEMO2 As String
            Public mstrSIZE1 As String
            Public mstrSIZE2 As String
            Public mstrSIZE3 As String
            Public mstrSIZE4 As String
            Public mstrSIZE5 As String
            Public mintPARKING As Integer
            Public mintRYOSYU As Integer
            Public mintUTANTO As Integer
            Public mintUDATE As Integer
            Public mintDELDATE As Integer
            Public mintSETDATE As Integer
            Public mintHENDATE As Integer
            Public mintKOSDATE As Integer
            Public mintKOSTIME As Integer
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        '有効項目の番号（mbln有効の添字）→ Dataの項目。1（会社）と3（顧客コード）はキー
        Public Shared ReadOnly mstr有効項目() As String = {
            "", "", "mlngCD", "", "mstrNM", "mstrKANA", "mstrTEL", "mstrKEITAI", "mstrFAX", "mstrMAIL",
            "mstrMAIL1", "mstrZIPCD", "mstrADDR1", "mstrADDR2", "mstrADDR3", "mlngOYACD", "mintTENPO", "mintTANTO", "mlngSYOKAISYA", "mintNYUKAI",
            "mintSEX", "mintMARR", "mintTYMD", "mintSYKGYO", "mintCHIKU", "mintRANK", "mintSKUBN1", "mintSKUBN2", "mintSKUBN3", "mintSKUBN4",
            "mintSKUBN5", "mintSKUBN6", "mintMEIFLG", "mintDMFLG", "mintMAILFLG", "mintBKKUBN", "mintKAKFLG", "mlngUOYACD", "mdecGENDO", "mintSIME1",
            "mintSITE1", "mintSIME2", "mintSITE2", "mintSIME3", "mintSITE3", "mintSIME4", "mintSITE4", "mintKYAKUKUBN", "mintUDATE", "mintPDATE",
            "mintPOINT", "mstrMEMO", "mintPTIME", "mintDELDATE", "mintPRANK", "mintYukoDate", "mintPointNoR", "mintMyCard", "mstrRTEL", "mstrRKANA",
            "mstrRNAME", "mstrRZIPCD", "mstrRADDR1", "mstrRADDR2", "mintDMSW", "mstrSIZE1", "mstrSIZE2", "mstrSIZE3", "mstrSIZE4", "mstrSIZE5",
            "mintPARKING", "mintRYOSYU", "mstrMEMO2", "mintUTANTO", "", "", "", "", "", "",
            "mintSETDATE"}

        '変更時に有効項目に関係なく書く項目（削除日と更新スタンプ）
        Private Shared ReadOnly mstrStamp() As String = {"mintDELDATE", "mintHENDATE", "mintKOSDATE", "mintKOSTIME", "mintTNMTNO", "mstrPGMID"}

        ''' <summary>
        ''' The caller assigns this connection before any database call; every query here runs on
        ''' it.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ''' <summary>
        ''' A single record buffer. Reads fill it, and the new and change methods write from it.
        ''' </summary>
        Public mudtKMF(0) As Data
        ''' <summary>
        ''' 81 flags, indices 0 to 80, matched entry by entry to mstr有効項目. Index 17 is mintTANTO and
        ''' index 80 is mintSETDATE.
        ''' </summary>
        Public mbln有効(80) As Boolean

        Public mintKaisya As Integer
        Public mlngCCd As Long
        Public mlngCd As Long
        Public mlngTANTO As Long
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""
        Public mstrKmf_Name As String = ""

        '有効項目の列名（キーを除く）
        Public Shared Function Fnc有効列(ByVal bln有効() As Boolean) As List(Of String)
            ' Walks the item table, skipping unnamed entries and any index past the end of the
            ' flag array. For example, flags 4 and 6 set give NM and TEL.
            Dim lst As New List(Of String)
            For i As Integer = 0 To UBound(mstr有効項目)
                If i <= UBound(bln有効) AndAlso bln有効(i) AndAlso mstr有効項目(i) <> "" Then lst.Add(mstr有効項目(i).Substring(4).ToUpper)
            Next
            Return lst
        End Function

        Private Shared Function FncField(ByVal strCol As String) As FieldInfo
            For Each fi As FieldInfo In GetType(Data).GetFields()
                ' Linear search by column name that returns Nothing when no field matches. Every
                ' column passed in must therefore come from Data.
                If fi.Name.Substring(4).ToUpper = strCol Then Return fi
            Next
            Return Nothing
        End Function

        Private Shared Function Fnc全列() As List(Of String)
            Dim lst As New List(Of String)
            For Each fi As FieldInfo In GetType(Data).GetFields()
                ' Used for both the SELECT list and the INSERT, so the columns and their
                ' placeholders come out in the same order.
                lst.Add(fi.Name.Substring(4).ToUpper)
            Next
            Return lst
        End Function

        '項目の値をパラメータに（Nothingの文字列は""）
        Private Sub subParam(ByVal cmd As OracleCommand, ByVal lstCol As List(Of String))
            ' Boxed so that reflection reads the buffer's current values.
            Dim obj As ValueType = mudtKMF(0)
            For Each strCol As String In lstCol
                ' Parameter names equal the column names, matching the :COL placeholders. A string
                ' field left as Nothing is bound as "".
                cmd.Parameters.AddWithValue(strCol, If(FncField(strCol).GetValue(obj), ""))
            Next
        End Sub

        Private Function FncExec(ByVal cmd As OracleCommand) As Boolean
            Try
                ' Returns True only when at least one row changed, so updating or deleting a
                ' missing customer returns False. Errors are logged with the SQL text and also
                ' return False.
                Return cmd.ExecuteNonQuery() > 0
            Catch ex As Exception
                Call mobjcommDB.psbログ出力ERR(mstrPGMID, cmd.CommandText, ex.Message)
                Return False
            End Try
        End Function

        Private Sub subStamp()
            ' The server time becomes the change stamp, together with the terminal number and
            ' program ID held on this object.
            Call mobjcommDB.pfcGetSysdate()
            mudtKMF(0).mintKOSDATE = mobjcommDB.mintSYSDATE
            mudtKMF(0).mintKOSTIME = mobjcommDB.mintSYSDATE_Time
            mudtKMF(0).mintTNMTNO = mintTNMTNO
            mudtKMF(0).mstrPGMID = mstrPGMID
        End Sub

        '顧客データの初期化（文字列は""）
        Public Sub sub顧客_Clear_All()
            ' A fresh record, in which every number is 0.
            ReDim mudtKMF(0)
            ' Values are set on a boxed copy, which is then unboxed back. Calling SetValue on the
            ' structure itself would change only a temporary copy.
            Dim obj As ValueType = mudtKMF(0)
            For Each fi As FieldInfo In GetType(Data).GetFields()
                If fi.FieldType Is GetType(String) Then fi.SetValue(obj, "")
            Next
            mudtKMF(0) = CType(obj, Data)
        End Sub

        '顧客読込（mintKaisya, mlngCCd）→ mudtKMF(0)。無い時はmudtKMF(0)をそのまま
        Public Function fnc顧客_get2() As Boolean
            ' Reads every column, so the whole buffer is replaced when a row is found.
            Dim lstCol As List(Of String) = Fnc全列()
            Dim cmd As New OracleCommand("SELECT " & String.Join(", ", lstCol) & " FROM KMF WHERE KAISYA = :KEY1 AND CCD = :KEY2", mcnnMate)
            cmd.Parameters.AddWithValue("KEY1", mintKaisya)
            cmd.Parameters.AddWithValue("KEY2", mlngCCd)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                ' When there is no row, returns False and leaves the buffer as it was.
                If drd.Read() = False Then Return False
                Dim obj As ValueType = mudtKMF(0)
                For Each strCol As String In lstCol
                    Dim fi As FieldInfo = FncField(strCol)
                    Dim objValue As Object = drd(strCol)
                    ' Nulls become "" for string fields and 0 for the rest. ChangeType then
                    ' converts the database value to the field's type.
                    If IsDBNull(objValue) Then objValue = If(fi.FieldType Is GetType(String), CObj(""), CObj(0))
                    fi.SetValue(obj, Convert.ChangeType(objValue, fi.FieldType))
                Next
                mudtKMF(0) = CType(obj, Data)
                Return True
            Finally
                drd.Close()
            End Try
        End Function

        '顧客名取得（mintKaisya, mlngCd）→ mstrKmf_Name（未登録は""）
        Public Function fncKmf_Check2() As Boolean
            mstrKmf_Name = ""
            Dim cmd As New OracleCommand("SELECT NM FROM KMF WHERE KAISYA = :kaisya AND CCD = :cd", mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintKaisya)
            cmd.Parameters.AddWithValue("cd", mlngCd)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                If drd.Read() = False Then Return False
                ' A row with a null name still returns True, with the name set to "".
                mstrKmf_Name = If(IsDBNull(drd("NM")), "", CStr(drd("NM")))
                Return True
            Finally
                drd.Close()
            End Try
        End Function

        '新規登録：mudtKMF(0)の全項目を登録日・更新スタンプ付きで追加。担当者入力が無効の時はmlngTANTO
        Public Function Fnc顧客_新規() As Boolean
            ' The keys come from mintKaisya and mlngCCd, overriding whatever the buffer held.
            mudtKMF(0).mintKAISYA = mintKaisya
            mudtKMF(0).mlngCCD = mlngCCd
            ' Index 17 maps to mintTANTO. When that item is not enabled, the staff code from
            ' mlngTANTO is stored instead.
            If mbln有効(17) = False Then mudtKMF(0).mintTANTO = CInt(mlngTANTO)
            Call subStamp()
            ' The registration date is set, and a change date of 0 marks a record that has never
            ' been changed.
            mudtKMF(0).mintSETDATE = mobjcommDB.mintSYSDATE
            mudtKMF(0).mintHENDATE = 0
            Dim lstCol As List(Of String) = Fnc全列()
            ' The placeholders mirror the columns, e.g. (KAISYA, CCD, …) VALUES (:KAISYA, :CCD,
            ' …).
            Dim cmd As New OracleCommand("INSERT INTO KMF (" & String.Join(", ", lstCol) & ") VALUES (:" & String.Join(", :", lstCol) & ")", mcnnMate)
            Call subParam(cmd, lstCol)
            Return FncExec(cmd)
        End Function

        '変更：有効項目の列と削除日・更新スタンプを書く
        Public Function Fnc顧客_変更() As Boolean
            Call subStamp()
            ' Set before the column list is built, so it is written along with the other stamp
            ' columns.
            mudtKMF(0).mintHENDATE = mobjcommDB.mintSYSDATE
            ' Only enabled items are written, so fields whose flag is off keep their stored
            ' values.
            Dim lstCol As List(Of String) = Fnc有効列(mbln有効)
            For Each strStamp As String In mstrStamp
                Dim strCol As String = strStamp.Substring(4).ToUpper
                ' Each stamp column is appended unless it is already in the list. With flag 53
                ' (DELDATE) set, DELDATE still appears only once.
                If lstCol.Contains(strCol) = False Then lstCol.Add(strCol)
            Next
            Dim strSet As New List(Of String)
            For Each strCol As String In lstCol
                strSet.Add(strCol & " = :" & strCol)
            Next
            ' The keys are bound as KEY1 and KEY2, names no column parameter uses, so they cannot
            ' collide with the SET values.
            Dim cmd As New OracleCommand("UPDATE KMF SET " & String.Join(", ", strSet) & " WHERE KAISYA = :KEY1 AND CCD = :KEY2", mcnnMate)
            Call subParam(cmd, lstCol)
            cmd.Parameters.AddWithValue("KEY1", mintKaisya)
            cmd.Parameters.AddWithValue("KEY2", mlngCCd)
            Return FncExec(cmd)
        End Function

        '消去（行を削除）
        Public Function Fnc消去処理() As Boolean
            Dim cmd As New OracleCommand("DELETE FROM KMF WHERE KAISYA = :kaisya AND CCD = :ccd", mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintKaisya)
            cmd.Parameters.AddWithValue("ccd", mlngCCd)
            Return FncExec(cmd)
        End Function

        '最終顧客コード → mlngCCd（無い時は0）
        Public Function FncKokyaku_Last_CD() As Boolean
            ' COALESCE gives 0 for a company with no customers. The result is the highest existing
            ' code, not the next free one.
            Dim cmd As New OracleCommand("SELECT COALESCE(MAX(CCD), 0) FROM KMF WHERE KAISYA = :kaisya", mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintKaisya)
            mlngCCd = CLng(cmd.ExecuteScalar())
            Return True
        End Function

        '送信顧客ファイルへ（intKind 1:追加 2:更新 3:削除）
        Public Function Fnc送信顧客ファイル処理_CCD(ByVal intKind As Integer) As Boolean
            ' The helper shares this object's connection and common object, and receives the key,
            ' kind, terminal number and program ID.
            Dim objSKMF As New clsSKMF.mclsSKMF
            objSKMF.mcnnMate = mcnnMate
            objSKMF.mobjcommDB = mobjcommDB
            Return objSKMF.FncSKMF_Write(mintKaisya, mlngCCd, intKind, mintTNMTNO, mstrPGMID)
        End Function
    End Class

End Namespace
