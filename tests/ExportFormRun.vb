''' <summary>
''' Runs the export form as the program does, on a data root that the tpCentral stand-in extracts
''' into a temporary folder. It answers each message box the form shows, keeping its text, and
''' the folder browser, choosing the user's Personal folder.
''' Disposing it puts back the DataPath setting and deletes the folder.
''' </summary>
Public Class ExportFormRun
    Implements IDisposable

    Public ReadOnly Root As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Public ReadOnly Period As String
    Public ReadOnly Messages As New List(Of String)
    Public Form As Exp_Lanravel
    Private ReadOnly savedDataPath As String = GetSetting("tpCentral", "Settings", "DataPath", "")
    Private WithEvents answer As New Timer With {.Interval = 100}

    Public Sub New()
        Period = tpCentral.Extract(Root)
    End Sub

    ''' <summary>Creates the form and shows it, so that its Load runs.</summary>
    Public Function Start() As Exp_Lanravel
        Form = New Exp_Lanravel
        Form.Show()
        answer.Start()
        Return Form
    End Function

    Private Sub answer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                box.Close()
            ElseIf box.GetType().Name = "DialogForm" Then
                ' The folder browser: Personal is the first folder under Desktop.
                Dim folders As TreeView = box.Controls.OfType(Of TreeView).First()
                folders.SelectedNode = folders.Nodes(0).Nodes(0)
                box.Controls.OfType(Of Button).First(Function(button) button.Text = "OK").PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answer.Dispose()
        If Form IsNot Nothing Then Form.Dispose()
        If savedDataPath = "" Then
            DeleteSetting("tpCentral", "Settings", "DataPath")
        Else
            SaveSetting("tpCentral", "Settings", "DataPath", savedDataPath)
        End If
        IO.Directory.Delete(Root, True)
    End Sub
End Class
