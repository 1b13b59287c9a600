<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The stubs database (stubs/db.sh) as the program reaches it: a clsCommDB started from a copy of
''' the shipped INI folder, its connection open.
''' </summary>
Public Module TestDB
    Public Function NewCommDB() As clsCommDB.mclsCommDB
        Dim strDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "ld1001-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(strDir, "INI"))
        For Each strFile As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI"))
            IO.File.Copy(strFile, IO.Path.Combine(strDir, "INI", IO.Path.GetFileName(strFile)))
        Next
        Dim objCommDB As New clsCommDB.mclsCommDB
        objCommDB.mstrPATH = strDir
        Assert.True(objCommDB.pfc共通開始(Nothing))
        Assert.True(objCommDB.pfcDBOpen())
        Return objCommDB
    End Function

    Public Function Scalar(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal strSQL As String, ParamArray values() As Object) As Object
        Dim cmd As New OracleCommand(strSQL, objCommDB.mcnnMate)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("p" & i, values(i))
        Next
        Return cmd.ExecuteScalar()
    End Function
End Module
