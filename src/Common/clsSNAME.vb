Namespace clsSNAME

    ''' <summary>
    ''' 名称・設定マスタ（SNAME：会社、MAIN、SUB）。MAIN 999 はプログラムの設定
    ''' </summary>
    Public Class mclsSNAME

        ''' <summary>
        ''' One SNAME row: the key (company, MAIN, SUB) plus the name and its two values.
        ''' fncその他名_get reads and writes only element 0 of mudtSNAME.
        ''' </summary>
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mstrNM As String
            Public mdecVALUE1 As Decimal
            Public mdecVALUE2 As Decimal
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ''' <summary>
        ''' The caller fills the key fields of element 0 and calls fncその他名_get, which writes the
        ''' name and values back into that same element.
        ''' </summary>
        Public mudtSNAME(0) As Data

        ''' <summary>
        ''' These three are the key for fncSname_Check; mintKaisya alone is also the company filter
        ''' for FncSubValue1_Get.
        ''' </summary>
        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String = ""

        'その他名クリア
        Public Sub subその他名_Clear_All()
            ' ReDim without Preserve resets every field of element 0 to its default, key included,
            ' so the caller must set the key again before the next lookup.
            ReDim mudtSNAME(0)
            mudtSNAME(0).mstrNM = ""
        End Sub

        'その他名取得：mudtSNAME(0) のキーで名称・値１、２（未登録は""、0）
        Public Function fncその他名_get() As Boolean
            ' Outputs are cleared before the query, so on a miss the caller sees "" and 0, not the
            ' previous row's values.
            With mudtSNAME(0)
                .mstrNM = ""
                .mdecVALUE1 = 0
                .mdecVALUE2 = 0
                Dim cmd As New OracleCommand("SELECT NM, VALUE1, VALUE2 FROM SNAME WHERE KAISYA = :kaisya AND MAIN = :main AND SUB = :sub", mcnnMate)
                cmd.Parameters.AddWithValue("kaisya", .mintKAISYA)
                cmd.Parameters.AddWithValue("main", .mintMAIN)
                cmd.Parameters.AddWithValue("sub", .mlngSUB)
                Dim drd As OracleDataReader = cmd.ExecuteReader()
                Try
                    ' No matching row returns False with the cleared values; the Finally block
                    ' still closes the reader.
                    If drd.Read() = False Then Return False
                    .mstrNM = CStr(drd("NM"))
                    .mdecVALUE1 = CDec(drd("VALUE1"))
                    .mdecVALUE2 = CDec(drd("VALUE2"))
                    Return True
                Finally
                    drd.Close()
                End Try
            End With
        End Function

        '名称取得（未登録は""）
        Public Function fncSname_Check() As Boolean
            ' Cleared first, so an unknown key leaves "" rather than a stale name.
            mstrSname_Name = ""
            Dim cmd As New OracleCommand("SELECT NM FROM SNAME WHERE KAISYA = :kaisya AND MAIN = :main AND SUB = :sub", mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintKaisya)
            cmd.Parameters.AddWithValue("main", mintMain)
            cmd.Parameters.AddWithValue("sub", mlngSub)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                If drd.Read() = False Then Return False
                mstrSname_Name = CStr(drd("NM"))
                Return True
            Finally
                drd.Close()
            End Try
        End Function

        'MAIN の SUB・VALUE1 を表（列 SUB、VALUE1）に追加
        Public Function FncSubValue1_Get(ByVal dtbTable As DataTable, ByVal intMain As Integer) As Boolean
            ' Rows are appended, not replaced. The caller supplies a table that already has SUB
            ' and VALUE1 columns and clears it first if needed.
            Dim cmd As New OracleCommand("SELECT SUB, VALUE1 FROM SNAME WHERE KAISYA = :kaisya AND MAIN = :main ORDER BY SUB", mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintKaisya)
            cmd.Parameters.AddWithValue("main", intMain)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                Do While drd.Read()
                    Dim dr As DataRow = dtbTable.NewRow()
                    dr("SUB") = CInt(drd("SUB"))
                    ' VALUE1 goes through CInt here, so a fractional value is rounded to an
                    ' integer, unlike fncその他名_get, which keeps it as Decimal.
                    dr("VALUE1") = CInt(drd("VALUE1"))
                    dtbTable.Rows.Add(dr)
                Loop
            Finally
                drd.Close()
            End Try
            ' Counts every row in the table, so a table that already held rows returns True even
            ' when this MAIN has none.
            Return dtbTable.Rows.Count > 0
        End Function
    End Class

End Namespace
