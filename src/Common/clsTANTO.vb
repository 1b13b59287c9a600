Namespace clsTANTO

    ''' <summary>
    ''' 担当者マスタ（TANTO）：パスワード 0 = なし
    ''' </summary>
    Public Class mclsTANTO

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKAISYA As Integer
        Public mlngCD As Long
        Public mstrTANTO_Name As String = ""
        Public mintPassWord As Integer
        Public mintLevel As Integer

        '担当者名・パスワード・レベル取得（未登録は""）
        Public Function fncTANTO_Check() As Boolean
            ' Outputs are reset first, so a miss leaves name "", password 0 and level 0. Because 0
            ' also means no password, mintPassWord alone can't tell a missing operator from one
            ' without a password.
            mstrTANTO_Name = ""
            mintPassWord = 0
            mintLevel = 0
            Dim cmd As New OracleCommand("SELECT NM, PASSWORD, LEVEL FROM TANTO WHERE KAISYA = :kaisya AND CD = :cd", mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintKAISYA)
            cmd.Parameters.AddWithValue("cd", mlngCD)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                ' True only when a row exists for this company and code; only the first row is
                ' read.
                If drd.Read() = False Then Return False
                mstrTANTO_Name = CStr(drd("NM"))
                mintPassWord = CInt(drd("PASSWORD"))
                mintLevel = CInt(drd("LEVEL"))
                Return True
            Finally
                drd.Close()
            End Try
        End Function
    End Class

End Namespace
