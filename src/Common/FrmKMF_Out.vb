Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Namespace FrmKMF_Out

    ''' <summary>
    ''' 顧客マスタ出力：会社の顧客コード範囲をCSV（Shift_JIS）へ。列はキーと有効項目
    ''' </summary>
    Public Class mFrmKMF_Out
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Company code used as the KAISYA filter of the export query. The caller sets it before
        ''' showing the form.
        ''' </summary>
        Public mintInKaisya As Integer
        Public mintInTenpo As Integer
        Public CommDB As clsCommDB.mclsCommDB
        ''' <summary>
        ''' Flags indexed like clsKmfLD.mclsKmfLD.mstr有効項目. Each True entry whose item has a name
        ''' adds that column to the export, after KAISYA and CCD.
        ''' </summary>
        Public mblnIn有効() As Boolean
        Public mintInMaster As Integer
        Public mintInMode As Integer

        Private WithEvents txtFrom As New TextBox With {.Name = "txtFrom", .Text = "0", .Left = 120, .Top = 20, .Width = 150}
        Private WithEvents txtTo As New TextBox With {.Name = "txtTo", .Text = "9999999999999", .Left = 120, .Top = 50, .Width = 150}
        Private WithEvents btnOK As New Button With {.Name = "btnOK", .Text = "出力", .Left = 60, .Top = 90}
        Private WithEvents btnCancel As New Button With {.Name = "btnCancel", .Text = "取消", .Left = 170, .Top = 90}

        Public Sub New()
            Me.Text = "顧客マスタ出力"
            Me.ClientSize = New Size(300, 130)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.Controls.Add(New Label With {.Text = "顧客コード 開始", .Left = 10, .Top = 23, .Width = 110})
            Me.Controls.Add(New Label With {.Text = "顧客コード 終了", .Left = 10, .Top = 53, .Width = 110})
            Me.Controls.AddRange(New Control() {txtFrom, txtTo, btnOK, btnCancel})
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' This one list drives the SELECT order, the header row and the size of the per-row
            ' value array, so values and header always line up.
            Dim lstCol As New List(Of String) From {"KAISYA", "CCD"}
            lstCol.AddRange(clsKmfLD.mclsKmfLD.Fnc有効列(mblnIn有効))
            ' A missing write path becomes "", which Path.Combine turns into mstrPATH itself. A
            ' relative path is resolved under mstrPATH, while a rooted path is used as it is.
            Dim strDir As String = If(CommDB.Xml初期設定.XmlCSV_WRITE_PATH, "")
            If Path.IsPathRooted(strDir) = False Then strDir = Path.Combine(CommDB.mstrPATH, strDir)
            Directory.CreateDirectory(strDir)

            Dim cmd As New OracleCommand("SELECT " & String.Join(", ", lstCol) & " FROM KMF WHERE KAISYA = :kaisya AND CCD BETWEEN :cdfrom AND :cdto ORDER BY CCD", CommDB.mcnnMate)
            cmd.Parameters.AddWithValue("kaisya", mintInKaisya)
            ' Val reads only a leading number and gives 0 for text that does not start with one,
            ' so "abc" searches from code 0.
            cmd.Parameters.AddWithValue("cdfrom", CLng(Val(txtFrom.Text)))
            cmd.Parameters.AddWithValue("cdto", CLng(Val(txtTo.Text)))
            Dim drd As OracleDataReader = cmd.ExecuteReader()
            Try
                ' The file name carries a timestamp to the second, so separate exports get
                ' separate files. Each file is written fresh in Shift_JIS.
                Using sw As New StreamWriter(Path.Combine(strDir, "KMF_" & Format(Now, "yyyyMMddHHmmss") & ".csv"), False, Encoding.GetEncoding("shift_jis"))
                    sw.WriteLine(String.Join(",", lstCol))
                    ' Sized once and reused for every row; each slot is overwritten on each row.
                    Dim strValue(lstCol.Count - 1) As String
                    While drd.Read()
                        For i As Integer = 0 To lstCol.Count - 1
                            If TypeOf drd(i) Is String Then
                                ' Strings are quoted and any inner quotes doubled, so ab"c is
                                ' written as "ab""c". Other types are written bare through CStr.
                                strValue(i) = """" & Replace(CStr(drd(i)), """", """""") & """"
                            Else
                                strValue(i) = CStr(drd(i))
                            End If
                        Next
                        sw.WriteLine(String.Join(",", strValue))
                    End While
                End Using
            Finally
                ' Runs after the writer has been disposed, and also when writing throws, so the
                ' reader is always closed.
                drd.Close()
            End Try
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            Me.Close()
        End Sub
    End Class

End Namespace
