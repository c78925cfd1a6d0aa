<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test in a fresh working directory, where the program reads and writes Settings.xml,
''' and answers every modal window that the program opens while the test runs.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly StartFolder As String = Environment.CurrentDirectory
    Private ReadOnly Answered As New Dictionary(Of Form, Date)
    Private WithEvents Watcher As New Timer With {.Interval = 50}

    ''' <summary>The text of each message box, in the order shown.</summary>
    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>The answer given to message boxes.</summary>
    Protected Reply As DialogResult = DialogResult.OK
    ''' <summary>What is done with a dialog of the program's own once it shows.</summary>
    Protected OnDialog As Action(Of Form)

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Watcher.Start()
    End Sub

    Protected Shared Sub WriteSettings(ByVal key As String)
        File.WriteAllText("Settings.xml", "<NewDataSet><Table><LICENSEKEY>" & key & "</LICENSEKEY></Table></NewDataSet>")
    End Sub

    Protected Shared Function Settings() As String
        Return File.ReadAllText("Settings.xml")
    End Function

    Protected Shared Function StartProgram() As frmPostalCodeWorldMexico
        Dim form As New frmPostalCodeWorldMexico
        form.Show()
        Return form
    End Function

    Protected Shared Sub Click(ByVal form As frmPostalCodeWorldMexico, ByVal button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
    End Sub

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not open.Modal Then
                Continue For
            ElseIf Not Answered.ContainsKey(open) Then
                Answered.Add(open, Date.Now)
                If open.GetType.Name = "MessageBoxForm" Then
                    Messages.Add(CStr(open.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)))
                    open.DialogResult = Reply
                Else
                    open.BeginInvoke(OnDialog, open)
                End If
            ElseIf Date.Now - Answered(open) > TimeSpan.FromSeconds(10) Then
                ' A window that its answer did not close would stop the test run.
                Messages.Add("Left open: " & open.Text)
                Answered(open) = Date.MaxValue
                open.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watcher.Dispose()
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray
            open.Dispose()
        Next
        Environment.CurrentDirectory = StartFolder
        Directory.Delete(Folder, True)
    End Sub

End Class
