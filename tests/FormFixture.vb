''' <summary>
''' Gives each test the main window as the program's own code reaches it (the default instance), a
''' fresh folder for the files it writes, and closes every message box and candidate dialog the code
''' opens.
''' </summary>
<Collection("form")>
Public MustInherit Class FormFixture
    Implements IDisposable

    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>The texts of the message boxes the code showed; each is closed as soon as it opens.</summary>
    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>Answers frmDialog in turn each time it opens; with none left, 中止 is clicked.</summary>
    Protected ReadOnly Answers As New Queue(Of Action(Of frmDialog))
    Private ReadOnly Made As New List(Of String)
    Private WithEvents Closer As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToArray
            Messages.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
            f.Close()
        Next
        For Each d In Application.OpenForms.OfType(Of frmDialog).Where(Function(x) x.Visible).ToArray
            If Answers.Count = 0 Then Click(d.btnForceExit) Else Answers.Dequeue()(d)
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
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        File.WriteAllText(p, text)
        Return p
    End Function

    ''' <summary>Checks that the file name in Dir holds lines and that the one message names it.</summary>
    Protected Sub AssertSaved(ByVal name As String, ByVal lines As String())
        Dim saved As String = Path.Combine(Dir, name)
        Assert.Equal(lines, File.ReadAllLines(saved))
        Assert.Equal("文件保存在" & saved, Messages.Single)
    End Sub

    ''' <summary>Runs act and returns what it made in the program's folder, which is removed after the test.</summary>
    Protected Function MadeInProgramFolder(ByVal act As Action) As String()
        Dim before = Directory.GetFileSystemEntries(Application.StartupPath)
        act()
        Dim result = Directory.GetFileSystemEntries(Application.StartupPath).Except(before).ToArray
        Made.AddRange(result)
        Return result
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
        Global.LRC仮名工具.My.MyProject.Forms.frmSplashScreen = Nothing
        For Each p In Made
            If Directory.Exists(p) Then Directory.Delete(p, True) Else File.Delete(p)
        Next
        Directory.Delete(Dir, True)
    End Sub
End Class
