Namespace clsZIPMF

    ''' <summary>
    ''' 郵便番号マスタ（ZIPMF）：CD は7桁の郵便番号
    ''' </summary>
    Public Class mclsZIPMF

        Public Structure Data
            Public mintCD As Integer
            Public mstrNM1 As String
            Public mstrNM2 As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ''' <summary>
        ''' Single-element buffer. The caller sets mintCD in element 0 and reads NM1 and NM2 back
        ''' from the same element.
        ''' </summary>
        Public mudtZIPMF(0) As Data

        '住所取得：mudtZIPMF(0).mintCD の住所１、２（未登録は""）
        Public Function fnc郵便番号_get() As Boolean
            ' Both address parts are cleared first, so an unknown code returns False with "" in
            ' each. The lookup has no company filter.
            mudtZIPMF(0).mstrNM1 = ""
            mudtZIPMF(0).mstrNM2 = ""
            Dim cmd As New OracleCommand("SELECT NM1, NM2 FROM ZIPMF WHERE CD = :cd", mcnnMate)
            cmd.Parameters.AddWithValue("cd", mudtZIPMF(0).mintCD)
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                If drd.Read() = False Then Return False
                mudtZIPMF(0).mstrNM1 = CStr(drd("NM1"))
                mudtZIPMF(0).mstrNM2 = CStr(drd("NM2"))
                Return True
            Finally
                drd.Close()
            End Try
        End Function
    End Class

End Namespace
