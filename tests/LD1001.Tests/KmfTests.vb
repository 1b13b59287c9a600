Imports System.IO
Imports System.Text

''' <summary>
''' The customer master (clsKmfLD), its send queue (clsSKMF), the points history (clsURTZ) and the
''' F9 CSV output (FrmKMF_Out), called as the form calls them, on company 83.
''' </summary>
Public Class KmfTests
    ''' <summary>
    ''' Company 83 keeps these rows apart from the company-1 customers used by the form tests.
    ''' </summary>
    Private Const K As Integer = 83

    Private Function NewKmf(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal lngCCD As Long) As clsKmfLD.mclsKmfLD
        ' The key is set on the object and also in mudtKMF(0), because the shown tests rely on
        ' both: mlngCCd for last-code and erase, and mudtKMF(0).mlngCCD for reads.
        Dim obj As New clsKmfLD.mclsKmfLD With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB, .mintKaisya = K, .mlngCCd = lngCCD, .mintTNMTNO = 1, .mstrPGMID = "LD1001"}
        obj.mudtKMF(0).mintKAISYA = K
        obj.mudtKMF(0).mlngCCD = lngCCD
        Return obj
    End Function

    ' A new customer as fnc新規登録処理 saves it: cleared record, some fields set, the rest ""/0.
    Private Function Insert(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal lngCCD As Long, ByVal strNM As String, ByVal strTEL As String) As clsKmfLD.mclsKmfLD
        ' Any earlier row is deleted so that Fnc顧客_新規 always inserts a fresh one.
        Scalar(objCommDB, "DELETE FROM KMF WHERE KAISYA = " & K & " AND CCD = " & lngCCD)
        Dim obj As clsKmfLD.mclsKmfLD = NewKmf(objCommDB, lngCCD)
        ' The whole record is cleared before the few fields are set, so every other column is
        ' written as "" or 0.
        obj.sub顧客_Clear_All()
        obj.mlngTANTO = 7               ' staff-code slot (17) off: the default staff goes in
        obj.mudtKMF(0).mintKAISYA = K
        obj.mudtKMF(0).mlngCCD = lngCCD
        obj.mudtKMF(0).mstrNM = strNM
        obj.mudtKMF(0).mstrTEL = strTEL
        obj.mudtKMF(0).mdecGENDO = 150000
        obj.mudtKMF(0).mintPOINT = 120
        Assert.True(obj.Fnc顧客_新規())
        Return obj
    End Function

    <Fact>
    Public Sub NewCustomerReadsBackAndNameLookup()
        Dim objCommDB = NewCommDB()
        Insert(objCommDB, 1001, "山田 太郎", "03-1111")
        Dim obj As clsKmfLD.mclsKmfLD = NewKmf(objCommDB, 1001)
        ' The read-back must show the staff code taken from mlngTANTO (7), "" for cleared text
        ' columns and the system date in SETDATE and KOSDATE.
        Assert.True(obj.fnc顧客_get2())
        With obj.mudtKMF(0)
            Assert.Equal("山田 太郎", .mstrNM)
            Assert.Equal(150000D, .mdecGENDO)
            Assert.Equal(120, .mintPOINT)
            Assert.Equal(7, .mintTANTO)
            Assert.Equal("", .mstrMEMO2)
            Assert.Equal(objCommDB.mintSYSDATE, .mintSETDATE)
            Assert.Equal(objCommDB.mintSYSDATE, .mintKOSDATE)
        End With
        ' Not found: false, and the record keeps the key the caller's message shows.
        Dim objMissing As clsKmfLD.mclsKmfLD = NewKmf(objCommDB, 1999)
        Assert.False(objMissing.fnc顧客_get2())
        Assert.Equal(1999L, objMissing.mudtKMF(0).mlngCCD)
        ' The name lookup by mlngCd, "" when not found.
        obj.mlngCd = 1001
        Assert.True(obj.fncKmf_Check2())
        Assert.Equal("山田 太郎", obj.mstrKmf_Name)
        ' For a missing code, fncKmf_Check2 returns False and resets the name to "".
        obj.mlngCd = 1999
        Assert.False(obj.fncKmf_Check2())
        Assert.Equal("", obj.mstrKmf_Name)
    End Sub

    <Fact>
    Public Sub ChangeWritesSlotsOnAndLogicalDeleteStampsTheDate()
        Dim objCommDB = NewCommDB()
        Dim obj As clsKmfLD.mclsKmfLD = Insert(objCommDB, 1002, "旧名", "111")
        ' New Boolean(80) {} gives slots 0 to 80, all off, so only slot 4 (NM) is written. TEL
        ' keeps "111" even though the record now holds "222".
        obj.mbln有効 = New Boolean(80) {}
        obj.mbln有効(4) = True          ' NM on, TEL (6) off
        obj.mudtKMF(0).mstrNM = "新名"
        obj.mudtKMF(0).mstrTEL = "222"
        Assert.True(obj.Fnc顧客_変更())
        Assert.Equal("新名", Scalar(objCommDB, "SELECT NM FROM KMF WHERE KAISYA = 83 AND CCD = 1002"))
        Assert.Equal("111", Scalar(objCommDB, "SELECT TEL FROM KMF WHERE KAISYA = 83 AND CCD = 1002"))
        ' A change stamps HENDATE with the system date.
        Assert.Equal(objCommDB.mintSYSDATE, Scalar(objCommDB, "SELECT HENDATE FROM KMF WHERE KAISYA = 83 AND CCD = 1002"))
        ' fnc削除処理: the delete date is written even with its slot (53) off.
        obj.mudtKMF(0).mintDELDATE = objCommDB.mintSYSDATE
        Assert.True(obj.Fnc顧客_変更())
        Assert.Equal(objCommDB.mintSYSDATE, Scalar(objCommDB, "SELECT DELDATE FROM KMF WHERE KAISYA = 83 AND CCD = 1002"))
        ' A customer not on file is not changed.
        Assert.False(NewKmf(objCommDB, 1999).Fnc顧客_変更())
    End Sub

    <Fact>
    Public Sub LastCodeAndErase()
        Dim objCommDB = NewCommDB()
        ' Code 900000 is taken as the highest customer code of company 83, so the last-code lookup
        ' must return it.
        Insert(objCommDB, 900000, "最終", "")
        Dim obj As clsKmfLD.mclsKmfLD = NewKmf(objCommDB, 0)
        Assert.True(obj.FncKokyaku_Last_CD())
        Assert.Equal(900000L, obj.mlngCCd)
        obj.mlngCCd = 900000
        ' Erase deletes the row physically: a second read fails, and erasing again returns False.
        Assert.True(obj.Fnc消去処理())
        Assert.False(obj.fnc顧客_get2())
        Assert.False(obj.Fnc消去処理())
        Assert.True(obj.FncKokyaku_Last_CD())
        ' Once 900000 is gone, the last code must be lower.
        Assert.True(obj.mlngCCd < 900000)
    End Sub

    <Fact>
    Public Sub QueueRowPerKind()
        Dim objCommDB = NewCommDB()
        ' One queue row is written per call. Ordered by SNO, the aggregate gives the kinds in call
        ' order, "1,2,3".
        Scalar(objCommDB, "DELETE FROM SKMF WHERE KAISYA = 83 AND CCD = 1003")
        Dim obj As clsKmfLD.mclsKmfLD = NewKmf(objCommDB, 1003)
        For intKind As Integer = 1 To 3
            Assert.True(obj.Fnc送信顧客ファイル処理_CCD(intKind))
        Next
        Assert.Equal("1,2,3", Scalar(objCommDB, "SELECT STRING_AGG(CAST(KIND AS varchar), ',' ORDER BY SNO) FROM SKMF WHERE KAISYA = 83 AND CCD = 1003"))
    End Sub

    ' sub顧客ポイント履歴: the trailer and the running total go in the caller's one transaction.
    Private Function PointChange(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal intOld As Integer, ByVal intNew As Integer, ByVal blnCommit As Boolean) As Boolean
        ' A new slip number is fetched into mintUritzSEQ_999 for each call. It becomes DENP, which
        ' orders the history rows below.
        objCommDB.pfcGetUriitzSEQ_999()
        Dim wcls As New clsURTZ.ClsURTZ
        With wcls
            .mcnnMate = objCommDB.mcnnMate
            .mobjcommDB = objCommDB
            .mobjKMF.mcnnMate = objCommDB.mcnnMate
            .mobjKMF.mobjcommDB = objCommDB
            ' Date and time are packed as integers, e.g. 20260401 and 143005.
            .mintSysDate = CInt(Format(Now(), "yyyyMMdd"))
            .mintSysTime = CInt(Format(Now(), "HHmmss"))
            .mintT_udt_Max = 1
            ' ReDim (1) makes slots 0 and 1. Only slot 1 is filled, matching mintT_udt_Max = 1.
            ReDim .mudtT(1)
            .mintKaisya = K
            .mlngTANTO = 1
            With .mudtKey
                .intS_DATE = wcls.mintSysDate
                .intTENPO = 1
                .intREGNO = 1
                .intKUBN = 28
                .lngCCD = 1004
                .intDDATE = .intS_DATE
                .intDENP = objCommDB.mintUritzSEQ_999
            End With
            With .mudtT(1)
                .intDKUBN = 28
                .DecDATA1 = intOld
                .DecDATA5 = intNew
                ' The difference is stored as DATA7: 150 − 120 = 30.
                .DecDATA7 = intNew - intOld
            End With
            .mstrPGMID = "LD1001"
            ' The transaction is opened here and shared by both writes, so a single commit or
            ' rollback covers the line and the running total together.
            .mtrnOracle = objCommDB.mcnnMate.BeginTransaction
            .subMakeSQL_Insert_T(1)
            ' AndAlso skips the total when the line write fails.
            If .FncSQL_Write_Exec AndAlso .Fnc売上合計履歴_Write_Syori(1, 1) Then
                If blnCommit Then .mtrnOracle.Commit() Else .mtrnOracle.Rollback()
                Return True
            End If
        End With
        Return False
    End Function

    <Fact>
    Public Sub PointsChangeWritesHistoryInOneTransaction()
        Dim objCommDB = NewCommDB()
        Scalar(objCommDB, "DELETE FROM URTZ WHERE KAISYA = 83 AND CCD = 1004")
        Scalar(objCommDB, "DELETE FROM URTZG WHERE KAISYA = 83 AND CCD = 1004")
        ' A rolled-back change must leave neither URTZ nor URTZG rows.
        Assert.True(PointChange(objCommDB, 120, 150, False))
        Assert.Equal(0L, Scalar(objCommDB, "SELECT COUNT(*) FROM URTZ WHERE KAISYA = 83 AND CCD = 1004"))
        Assert.Equal(0L, Scalar(objCommDB, "SELECT COUNT(*) FROM URTZG WHERE KAISYA = 83 AND CCD = 1004"))
        Assert.True(PointChange(objCommDB, 120, 150, True))
        Assert.True(PointChange(objCommDB, 150, 140, True))
        Assert.Equal("120.00,150.00,30.00;150.00,140.00,-10.00", Scalar(objCommDB, "SELECT STRING_AGG(DATA1 || ',' || DATA5 || ',' || DATA7, ';' ORDER BY DENP) FROM URTZ WHERE KAISYA = 83 AND CCD = 1004 AND DKUBN = 28"))
        ' The total counts both committed changes, KENSU 2, and sums DATA7: 30 + (−10) = 20.
        Assert.Equal("2,20.00", Scalar(objCommDB, "SELECT KENSU || ',' || DATA7 FROM URTZG WHERE KAISYA = 83 AND CCD = 1004 AND DKUBN = 28"))
        ' A failing write rolls the transaction back and reports False; the connection is usable after.
        Dim wcls As New clsURTZ.ClsURTZ With {.mcnnMate = objCommDB.mcnnMate, .mobjcommDB = objCommDB, .mintKaisya = K, .mstrPGMID = Nothing}
        ReDim wcls.mudtT(1)
        wcls.mtrnOracle = objCommDB.mcnnMate.BeginTransaction
        wcls.subMakeSQL_Insert_T(1)
        Assert.False(wcls.FncSQL_Write_Exec())
        Assert.Equal(1, Scalar(objCommDB, "SELECT 1"))
    End Sub

    <Fact>
    Public Sub CsvHoldsTheRangeAndOnlyTheColumnsOn()
        Dim objCommDB = NewCommDB()
        Insert(objCommDB, 2001, "佐藤", "03-1")
        ' A name containing a comma and quotes checks CSV escaping: the field is quoted and inner
        ' quotes are doubled.
        Insert(objCommDB, 2002, "鈴木, ""次郎""", "03-2")
        Insert(objCommDB, 2005, "範囲外", "03-5")
        ' Only the flags switched on here are output: slots 1, 3, 4 and 50, which give the header
        ' KAISYA,CCD,NM,POINT.
        Dim bln有効(80) As Boolean
        bln有効(1) = True
        bln有効(3) = True
        bln有効(4) = True
        bln有効(50) = True
        Dim frm As New FrmKMF_Out.mFrmKMF_Out With {.mintInKaisya = K, .mintInTenpo = 1, .CommDB = objCommDB, .mblnIn有効 = bln有効, .mintInMaster = 22, .mintInMode = 1}
        frm.Show()
        frm.Controls("txtFrom").Text = "2001"
        ' The range 2001–2004 includes 2001 and 2002 and leaves out 2005.
        frm.Controls("txtTo").Text = "2004"
        CType(frm.Controls("btnOK"), Button).PerformClick()
        ' The CSV folder under mstrPATH must hold exactly one .csv file when this runs.
        Dim strFiles() As String = Directory.GetFiles(Path.Combine(objCommDB.mstrPATH, "CSV"), "*.csv")
        Assert.Single(strFiles)
        Dim strLines() As String = File.ReadAllLines(strFiles(0), Encoding.GetEncoding("shift_jis"))
        ' POINT is 120 because Insert sets every customer to 120 points.
        Assert.Equal({"KAISYA,CCD,NM,POINT", "83,2001,""佐藤"",120", "83,2002,""鈴木, """"次郎"""""",120"}, strLines)
    End Sub
End Class
