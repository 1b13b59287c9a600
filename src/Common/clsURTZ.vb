Imports System.Collections.Generic

Namespace clsURTZ

    ''' <summary>
    ''' 売上履歴（URTZ）のトレーラー行と顧客別合計（URTZG）。書込は呼出側のmtrnOracleの中で行う
    ''' </summary>
    Public Class ClsURTZ

        ''' <summary>
        ''' Header key shared by every trailer row of one slip. Each queued INSERT copies these
        ''' fields and adds the row index as GYO.
        ''' </summary>
        Public Structure udtKey
            Public intS_DATE As Integer
            Public intTENPO As Integer
            Public intREGNO As Integer
            Public intKUBN As Integer
            Public lngKYAKU As Long
            Public lngCCD As Long
            Public intDDATE As Integer
            Public intDENP As Integer
        End Structure

        ''' <summary>
        ''' Per-line trailer values. DKUBN picks the URTZG total row, and DATA7 is the amount added
        ''' to that total.
        ''' </summary>
        Public Structure udtT
            Public intKYKSO As Integer
            Public intUTIME As Integer
            Public intDKUBN As Integer
            Public DecDATA1 As Decimal
            Public DecDATA5 As Decimal
            Public DecDATA7 As Decimal
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mobjKMF As New clsKmfLD.mclsKmfLD

        ''' <summary>
        ''' Copied into SETDATE and SETTIME of every URTZ row; the caller sets them, and this class
        ''' never reads the clock.
        ''' </summary>
        Public mintSysDate As Integer
        Public mintSysTime As Integer
        Public mintMoniterSEQ As Integer
        Public mintKaisya As Integer
        Public mlngTANTO As Long
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""

        Public mintM_udt_Max As Integer
        Public mintMB_udt_Max As Integer
        Public mintT_udt_Max As Integer

        Public mudtKey As udtKey
        Public mudtT() As udtT

        ''' <summary>
        ''' Transaction owned by the caller. Both writers attach their commands to it and roll it
        ''' back on failure, but neither commits it.
        ''' </summary>
        Public mtrnOracle As OracleTransaction

        ''' <summary>
        ''' Queue of built INSERTs, filled by subMakeSQL_Insert_T and drained by FncSQL_Write_Exec.
        ''' </summary>
        Private mcmdSQL As New List(Of OracleCommand)

        'トレーラー行iの追加SQLを作る（FncSQL_Write_Execで実行）
        Public Sub subMakeSQL_Insert_T(ByVal i As Integer)
            ' Parameter values are bound now, so changing mudtKey or mudtT(i) after this call does
            ' not change the queued command.
            Dim cmd As New OracleCommand("INSERT INTO URTZ (KAISYA, S_DATE, TENPO, REGNO, KUBN, DENP, GYO, MSEQ, KYAKU, CCD, DDATE," &
                " KYKSO, UTIME, DKUBN, DATA1, DATA5, DATA7, TANTO, SETDATE, SETTIME, TNMTNO, PGMID)" &
                " VALUES (:kaisya, :s_date, :tenpo, :regno, :kubn, :denp, :gyo, :mseq, :kyaku, :ccd, :ddate," &
                " :kykso, :utime, :dkubn, :data1, :data5, :data7, :tanto, :setdate, :settime, :tnmtno, :pgmid)", mcnnMate)
            With cmd.Parameters
                .AddWithValue("kaisya", mintKaisya)
                .AddWithValue("s_date", mudtKey.intS_DATE)
                .AddWithValue("tenpo", mudtKey.intTENPO)
                .AddWithValue("regno", mudtKey.intREGNO)
                .AddWithValue("kubn", mudtKey.intKUBN)
                .AddWithValue("denp", mudtKey.intDENP)
                .AddWithValue("gyo", i)
                .AddWithValue("mseq", mintMoniterSEQ)
                .AddWithValue("kyaku", mudtKey.lngKYAKU)
                .AddWithValue("ccd", mudtKey.lngCCD)
                .AddWithValue("ddate", mudtKey.intDDATE)
                .AddWithValue("kykso", mudtT(i).intKYKSO)
                .AddWithValue("utime", mudtT(i).intUTIME)
                .AddWithValue("dkubn", mudtT(i).intDKUBN)
                .AddWithValue("data1", mudtT(i).DecDATA1)
                .AddWithValue("data5", mudtT(i).DecDATA5)
                .AddWithValue("data7", mudtT(i).DecDATA7)
                .AddWithValue("tanto", mlngTANTO)
                .AddWithValue("setdate", mintSysDate)
                .AddWithValue("settime", mintSysTime)
                .AddWithValue("tnmtno", mintTNMTNO)
                .AddWithValue("pgmid", mstrPGMID)
            End With
            mcmdSQL.Add(cmd)
        End Sub

        '作ったSQLをmtrnOracleの中で実行（失敗はロールバック）
        Public Function FncSQL_Write_Exec() As Boolean
            Try
                ' The transaction is attached only at execution time, so mtrnOracle must be set
                ' before this call, not before the commands are built.
                For Each cmd As OracleCommand In mcmdSQL
                    cmd.Transaction = mtrnOracle
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Catch ex As Exception
                ' Rollback undoes everything in the caller's transaction, including earlier work,
                ' not just these inserts.
                mtrnOracle.Rollback()
                Call mobjcommDB.psbログ出力ERR(mstrPGMID, "URTZ", ex.Message)
                Return False
            Finally
                ' The queue is emptied on both success and failure, so a retry must rebuild the
                ' commands.
                mcmdSQL.Clear()
            End Try
        End Function

        'トレーラーintFrom～intToを顧客別合計（件数とDATA7の累計、最終日）へ加える（失敗はロールバック）
        Public Function Fnc売上合計履歴_Write_Syori(ByVal intFrom As Integer, ByVal intTo As Integer) As Boolean
            Try
                ' Inclusive range; when intFrom > intTo nothing runs and True is returned.
                For i As Integer = intFrom To intTo
                    Dim cmd As New OracleCommand("UPDATE URTZG SET KENSU = KENSU + 1, DATA7 = DATA7 + :data7, UDATE = :udate" &
                        " WHERE KAISYA = :kaisya AND CCD = :ccd AND DKUBN = :dkubn", mcnnMate)
                    cmd.Transaction = mtrnOracle
                    cmd.Parameters.AddWithValue("data7", mudtT(i).DecDATA7)
                    cmd.Parameters.AddWithValue("udate", mudtKey.intDDATE)
                    cmd.Parameters.AddWithValue("kaisya", mintKaisya)
                    cmd.Parameters.AddWithValue("ccd", mudtKey.lngCCD)
                    cmd.Parameters.AddWithValue("dkubn", mudtT(i).intDKUBN)
                    ' Update first, then insert. If no row was updated, no total exists yet for
                    ' this company, customer and DKUBN, so one is created with count 1. Example:
                    ' two lines with DKUBN 1 and DATA7 500 and 300 first insert KENSU 1, DATA7
                    ' 500, then update to KENSU 2, DATA7 800.
                    If cmd.ExecuteNonQuery() = 0 Then
                        ' The same command is reused with its bound parameters; the INSERT uses
                        ' the same five names.
                        cmd.CommandText = "INSERT INTO URTZG (KAISYA, CCD, DKUBN, KENSU, DATA7, UDATE) VALUES (:kaisya, :ccd, :dkubn, 1, :data7, :udate)"
                        cmd.ExecuteNonQuery()
                    End If
                Next
                Return True
            Catch ex As Exception
                mtrnOracle.Rollback()
                Call mobjcommDB.psbログ出力ERR(mstrPGMID, "URTZG", ex.Message)
                Return False
            End Try
        End Function
    End Class

End Namespace
