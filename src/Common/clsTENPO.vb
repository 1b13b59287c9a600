Namespace clsTENPO

    ''' <summary>
    ''' 店舗マスタ（TENPO）
    ''' </summary>
    Public Class mclsTENPO

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ''' <summary>
        ''' Key for fncTENPO_Check; set both before calling it.
        ''' </summary>
        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrTENPO_Name As String = ""

        '店舗名取得（未登録は""）
        Public Function fncTENPO_Check() As Boolean
            ' The name is cleared before the lookup, so an unknown store returns False with "",
            ' and a found one fills the name and returns True. The reader is closed in Finally
            ' either way.
            mstrTENPO_Name = ""
            Dim cmd As New OracleCommand("SELECT NM FROM TENPO WHERE KAISYA = :kaisya AND CD = :cd", mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintKAISYA)
            cmd.Parameters.AddWithValue("cd", mintCD)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                If drd.Read() = False Then Return False
                mstrTENPO_Name = CStr(drd("NM"))
                Return True
            Finally
                drd.Close()
            End Try
        End Function
    End Class

End Namespace
