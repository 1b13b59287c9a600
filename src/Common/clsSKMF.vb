Namespace clsSKMF

    ''' <summary>
    ''' 送信顧客ファイル（SKMF）：他システムへ送る顧客の待ち行列。SNOは会社ごとの連番
    ''' </summary>
    Public Class mclsSKMF

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        '1件追加（intKind 1:追加 2:更新 3:削除）
        Public Function FncSKMF_Write(ByVal intKaisya As Integer, ByVal lngCCD As Long, ByVal intKind As Integer, ByVal intTNMTNO As Integer, ByVal strPGMID As String) As Boolean
            ' SNO is computed in the same statement as one more than this company's highest SNO,
            ' and COALESCE turns an empty MAX into 0. So the first row for a company gets 1, and a
            ' company holding SNO 1 to 7 gets 8.
            Dim strSQL As String = "INSERT INTO SKMF (KAISYA, SNO, CCD, KIND, SETDATE, SETTIME, TNMTNO, PGMID)" &
                " SELECT :kaisya, COALESCE(MAX(SNO), 0) + 1, :ccd, :kind, :setdate, :settime, :tnmtno, :pgmid FROM SKMF WHERE KAISYA = :kaisya"
            Try
                ' Refreshes mintSYSDATE and mintSYSDATE_Time, which are read below as SETDATE and
                ' SETTIME. It must run before those parameters are bound.
                Call mobjcommDB.pfcGetSysdate()
                Dim cmd As New OracleCommand(strSQL, mcnnMate)
                cmd.Parameters.AddWithValue("kaisya", intKaisya)
                cmd.Parameters.AddWithValue("ccd", lngCCD)
                cmd.Parameters.AddWithValue("kind", intKind)
                cmd.Parameters.AddWithValue("setdate", mobjcommDB.mintSYSDATE)
                cmd.Parameters.AddWithValue("settime", mobjcommDB.mintSYSDATE_Time)
                cmd.Parameters.AddWithValue("tnmtno", intTNMTNO)
                cmd.Parameters.AddWithValue("pgmid", If(strPGMID, ""))
                ' True only when exactly one row went in. Any exception is logged with the SQL
                ' text and reported as False instead of being thrown.
                Return cmd.ExecuteNonQuery() = 1
            Catch ex As Exception
                Call mobjcommDB.psbログ出力ERR(strPGMID, strSQL, ex.Message)
                Return False
            End Try
        End Function
    End Class

End Namespace
