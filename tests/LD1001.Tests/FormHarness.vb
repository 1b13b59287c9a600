Imports System.Threading
Imports System.Reflection
Imports LD1001

''' <summary>
''' Runs mFrmLD1001 as the program does (Application.Run on a UI thread of its own, on the stubs
''' database) and lets a test press its keys, type into its fields and answer the dialogs it opens.
''' Under the test host the exe's folder is not this one, so the start-up Load would do is done
''' here first from this folder; Load then takes the path it takes when start-up already ran.
''' </summary>
Public Class FormFixture
    Implements IDisposable

    Public Form As mFrmLD1001
    Public Messages As New List(Of String)
    Private ReadOnly mthdUI As Thread
    Private ReadOnly mlstAnswers As New List(Of Func(Of Form, Boolean))
    Private ReadOnly mlstSeen As New List(Of Form)

    Public Sub New()
        gobjCommDB.mstrPATH = AppDomain.CurrentDomain.BaseDirectory
        Assert.True(gobjCommDB.pfc共通開始(Nothing))
        gobjCommDB.Xml初期設定.Xml担当者 = "1"
        Assert.True(gobjCommDB.pfcDBOpen())
        mcnnMate = gobjCommDB.mcnnMate

        Dim evtShown As New ManualResetEvent(False)
        mthdUI = New Thread(Sub()
                                Form = New mFrmLD1001
                                AddHandler Form.Shown, Sub() evtShown.Set()
                                Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
                                AddHandler tmr.Tick, AddressOf AnswerDialogs
                                tmr.Start()
                                Application.Run(Form)
                            End Sub)
        mthdUI.SetApartmentState(ApartmentState.STA)
        mthdUI.Start()
        Assert.True(evtShown.WaitOne(60000), "the main window did not show")
    End Sub

    ''' <summary>Each test starts from a cleared screen with no answers or messages left.</summary>
    Public Sub Reset()
        SyncLock mlstAnswers
            mlstAnswers.Clear()
        End SyncLock
        Press(Keys.F3)
        Messages.Clear()
    End Sub

    ''' <summary>Runs an action on the UI thread.</summary>
    Public Sub Run(ByVal action As Action)
        Form.Invoke(action)
    End Sub

    Public Function Field(ByVal strName As String) As Control
        Return Form.Controls.Find(strName, True)(0)
    End Function

    ''' <summary>A key as the keyboard gives it to the form (Shift held for the second key page).</summary>
    Public Sub Press(ByVal key As Keys, Optional ByVal blnShift As Boolean = False)
        Run(Sub()
                Dim raise As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                If blnShift Then raise.Invoke(Form, {New KeyEventArgs(Keys.ShiftKey Or Keys.Shift)})
                raise.Invoke(Form, {New KeyEventArgs(key Or If(blnShift, Keys.Shift, Keys.None))})
                If blnShift Then GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {New KeyEventArgs(Keys.ShiftKey)})
            End Sub)
    End Sub

    ''' <summary>Types into a field (its tab page chosen first) and presses Enter (or another key) there.</summary>
    Public Sub Type(ByVal strName As String, ByVal strText As String, Optional ByVal key As Keys = Keys.Return)
        Run(Sub()
                Dim objPage As TabPage = TryCast(Field(strName).Parent, TabPage)
                If objPage IsNot Nothing Then DirectCast(objPage.Parent, TabControl).SelectedTab = objPage
                Field(strName).Focus()
                Field(strName).Text = strText
            End Sub)
        Press(key)
    End Sub

    ''' <summary>The next dialog of type T that opens is handed to answer, which closes it.</summary>
    Public Sub Answer(Of T As Form)(ByVal subAnswer As Action(Of T))
        SyncLock mlstAnswers
            mlstAnswers.Add(Function(frm As Form)
                                If TypeOf frm IsNot T Then Return False
                                subAnswer(DirectCast(frm, T))
                                Return True
                            End Function)
        End SyncLock
    End Sub

    'モーダル画面への応答：登録された応答、なければメッセージボックスを記録して「はい」、他はキャンセルで閉じる
    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm Is Form OrElse Not frm.Visible Then Continue For
            '表示された次の周期で応答する（Loadが済んでから）
            If Not mlstSeen.Contains(frm) Then
                mlstSeen.Add(frm)
                Continue For
            End If
            mlstSeen.Remove(frm)
            SyncLock mlstAnswers
                For Each fncAnswer In mlstAnswers.ToList()
                    If fncAnswer(frm) Then
                        mlstAnswers.Remove(fncAnswer)
                        Return
                    End If
                Next
            End SyncLock
            Dim strMessage As String = AnswerMessageBox(frm)
            If strMessage IsNot Nothing Then
                Messages.Add(strMessage)
            ElseIf frm.Modal Then
                Messages.Add("unanswered " & frm.GetType().Name)
                frm.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ''' <summary>A message box is answered Yes and gives its text; any other form gives Nothing.</summary>
    Public Shared Function AnswerMessageBox(ByVal frm As Form) As String
        If Not frm.GetType().Name.Contains("MessageBox") Then Return Nothing
        frm.DialogResult = DialogResult.Yes
        Return CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub() Form.Close())
        mthdUI.Join(30000)
    End Sub
End Class

<CollectionDefinition("LD1001")>
Public Class LD1001Collection
    Implements ICollectionFixture(Of FormFixture)
End Class
