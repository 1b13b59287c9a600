Imports System.Diagnostics

''' <summary>
''' The program as the README starts it (mono LD1001.exe, a copy of the build with its INI folder):
''' it asks for the staff at start, F1 closes it and closing writes the settings back.
''' Keys go in through xdotool on the Xvfb display the tests run under.
''' </summary>
Public Class StartTests
    Private Shared Function Xdotool(ByVal strArgs As String) As String
        Dim prc As Process = Process.Start(New ProcessStartInfo("timeout", "60 xdotool " & strArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim strOut As String = prc.StandardOutput.ReadToEnd()
        prc.WaitForExit()
        Return strOut
    End Function

    <Fact>
    Public Sub StartAsksForTheStaffAndClosingSavesTheSettings()
        Dim strDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "ld1001-start-" & Guid.NewGuid().ToString("N"))
        Dim strBase As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
        For Each strFile As String In IO.Directory.GetFiles(strBase, "*", IO.SearchOption.AllDirectories)
            Dim strTo As String = strDir & strFile.Substring(strBase.Length)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(strTo))
            IO.File.Copy(strFile, strTo)
        Next
        Dim strSettings As String = IO.Path.Combine(strDir, "INI", "初期設定.xml")
        IO.File.WriteAllText(strSettings, IO.File.ReadAllText(strSettings).Replace("<Xml担当者>1</Xml担当者>", "<Xml担当者>0</Xml担当者>"))

        Dim prc As Process = Process.Start(New ProcessStartInfo("mono", "LD1001.exe") With {.WorkingDirectory = strDir, .UseShellExecute = False})
        Try
            'サインイン：担当者の一覧（マスター検索）で先頭の担当者をEnterで選ぶ
            Xdotool("search --sync --onlyvisible --name ^OK$")
            Xdotool("key Return")
            Threading.Thread.Sleep(2000)
            Xdotool("key F1")
            Assert.True(prc.WaitForExit(30000), "F1 did not close the program")
        Finally
            If Not prc.HasExited Then prc.Kill()
        End Try
        Assert.Contains("<Xml担当者>1</Xml担当者>", IO.File.ReadAllText(strSettings))
    End Sub
End Class
