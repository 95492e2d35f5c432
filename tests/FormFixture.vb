''' <summary>
''' Gives each test the main window as the program's own code reaches it (the default instance)
''' and a fresh folder for the files it writes.
''' </summary>
<Collection("form")>
Public MustInherit Class FormFixture
    Implements IDisposable

    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>The texts of the message boxes the code showed; each is closed as soon as it opens.</summary>
    Protected ReadOnly Messages As New List(Of String)
    Private WithEvents Closer As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToArray
            Messages.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
            f.Close()
        Next
    End Sub

    Protected ReadOnly Property Main As frmMain
        Get
            Return Global.LRC仮名工具.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public Sub New()
        Directory.CreateDirectory(Dir)
    End Sub

    Protected Function WriteFile(ByVal name As String, ByVal text As String) As String
        Dim p As String = Path.Combine(Dir, name)
        File.WriteAllText(p, text)
        Return p
    End Function

    ''' <summary>Clicks a button as a user would, even while the window is not shown.</summary>
    Protected Shared Sub Click(ByVal btn As Button)
        Raise(btn, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Raises a control's event through its On... method, as the toolkit does.</summary>
    Protected Shared Sub Raise(ByVal ctl As Control, ByVal onEvent As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {e})
    End Sub

    Protected Shared Function Items(ByVal lst As ListBox) As String()
        Return lst.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        Global.LRC仮名工具.My.MyProject.Forms.frmMain = Nothing
        Directory.Delete(Dir, True)
    End Sub
End Class
