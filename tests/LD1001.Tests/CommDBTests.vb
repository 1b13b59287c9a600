''' <summary>
''' Tests the shared database and settings object, mclsCommDB, against the live database and a
''' settings folder. Settings written by psb共通終了 must be read back by a second instance started on
''' the same folder, and start-up must fail where no settings file exists. Other tests check that
''' the date comes from the server, that a failed message lookup leaves mstrMsg_1 empty, that both
''' counters step by one and that the error log grows with each call.
''' </summary>
Public Class CommDBTests
    <Fact>
    Public Sub SettingsAreReadAndWrittenBack()
        Dim objCommDB = NewCommDB()
        Assert.Equal("1", objCommDB.Xml初期設定.Xml会社)
        objCommDB.Xml初期設定.Xml担当者 = "101"
        objCommDB.psb共通終了()
        Dim objAgain As New clsCommDB.mclsCommDB
        ' The second instance reads the same folder, so it can only pass if psb共通終了 wrote the
        ' changed staff value to disk.
        objAgain.mstrPATH = objCommDB.mstrPATH
        Assert.True(objAgain.pfc共通開始(Nothing))
        Assert.Equal("101", objAgain.Xml初期設定.Xml担当者)
        Assert.Equal(objCommDB.Xml初期設定.Xmlオラクル, objAgain.Xml初期設定.Xmlオラクル)
    End Sub

    <Fact>
    Public Sub MissingSettingsFileFailsStart()
        Dim objCommDB As New clsCommDB.mclsCommDB
        ' A new GUID name gives a folder path that nothing else uses, so no settings file can be
        ' found there.
        objCommDB.mstrPATH = IO.Path.GetTempPath() & Guid.NewGuid().ToString("N")
        Assert.False(objCommDB.pfc共通開始(Nothing))
    End Sub

    <Fact>
    Public Sub SysdateComesFromTheServer()
        Dim objCommDB = NewCommDB()
        objCommDB.pfcGetSysdate()
        ' The expected date comes from the test machine's clock, so a run that crosses midnight
        ' can fail.
        Assert.Equal(CInt(Format(Now, "yyyyMMdd")), objCommDB.mintSYSDATE)
    End Sub

    <Fact>
    Public Sub MessageFoundAndNotFound()
        Dim objCommDB = NewCommDB()
        Assert.True(objCommDB.FncGET_MSG(122, 81))
        Assert.NotEqual("", objCommDB.mstrMsg_1)
        ' A failed lookup must also blank mstrMsg_1 and not keep the text of the earlier call.
        Assert.False(objCommDB.FncGET_MSG(9999, 9))
        Assert.Equal("", objCommDB.mstrMsg_1)
    End Sub

    <Fact>
    Public Sub CountersGiveNumbersInOrder()
        Dim objCommDB = NewCommDB()
        objCommDB.pfcGetUriitzSEQ_999()
        Dim intFirst As Integer = objCommDB.mintUritzSEQ_999
        objCommDB.pfcGetUriitzSEQ_999()
        ' Only consecutive values are compared, so the counter's starting value does not matter.
        Assert.Equal(intFirst + 1, objCommDB.mintUritzSEQ_999)
        objCommDB.pfcGetUritzSEQ_888()
        Dim int888 As Integer = objCommDB.mintUritzSEQ_888
        objCommDB.pfcGetUritzSEQ_888()
        Assert.Equal(int888 + 1, objCommDB.mintUritzSEQ_888)
    End Sub

    <Fact>
    Public Sub ErrorLogIsAppended()
        Dim objCommDB = NewCommDB()
        objCommDB.Xml初期設定.XmlLOG_PATH = IO.Path.Combine(objCommDB.mstrPATH, "LOG")
        objCommDB.psbログ出力ERR("LD1001", "SELECT 1", Nothing)
        objCommDB.psbログ出力ERR("LD1001", "SELECT 2", Nothing)
        ' Both statements must be present, so the second call must add to ERR.log rather than
        ' overwrite it.
        Dim strLog As String = IO.File.ReadAllText(IO.Path.Combine(objCommDB.Xml初期設定.XmlLOG_PATH, "ERR.log"))
        Assert.Contains("SELECT 1", strLog)
        Assert.Contains("SELECT 2", strLog)
    End Sub
End Class
