Public Class ZhuYinTests
    Inherits FormFixture

    ''' <summary>Opens a file on the 汉字注音 tab and clicks its first line.</summary>
    Private Sub OpenAndPickFirstLine(ByVal text As String)
        Main.Show()
        Main.TabControl1.SelectedTab = Main.TabPage13
        Main.txtZYpath.Text = WriteFile("zy.lrc", text)
        FileHZZYOpen(Main.txtZYpath.Text, Main.lstZY1, Main.lstZY2, Main)
        Main.lstZY2.SelectedIndex = 0
        Raise(Main.lstZY2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Sends the box the window messages of a left-button press, move or release at a character.</summary>
    Private Shared Sub Send(ByVal box As RichTextBox, ByVal msg As Integer, ByVal buttonDown As Boolean, ByVal charIndex As Integer)
        Dim p As Point = box.GetPositionFromCharIndex(charIndex) + New Size(1, 4)
        Dim m As Message = Message.Create(box.Handle, msg, New IntPtr(If(buttonDown, 1, 0)), New IntPtr(p.Y * 65536 + p.X))
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {m})
    End Sub

    Private Const Down As Integer = &H201, Up As Integer = &H202, DoubleClick As Integer = &H203, Move As Integer = &H200

    <Fact>
    Public Sub SelectingWithTheMouse_ShowsCandidatesAndAnnotates()
        OpenAndPickFirstLine("[00:01.00]愛しい人よ")
        ' A double-click selects a word; Mono raises no SelectionChanged for it.
        For Each msg In {Down, Up, DoubleClick, Up}
            Send(Main.rtxtZYtext, msg, msg <> Up, 10)
        Next
        Assert.NotEqual("", Main.txtZY1.Text)
        Assert.Equal(Main.rtxtZYtext.SelectedText, Main.txtZY1.Text)
        Send(Main.rtxtZYtext, Down, True, 10)
        Send(Main.rtxtZYtext, Move, True, 11)
        Send(Main.rtxtZYtext, Up, False, 11)
        Assert.Equal("愛", Main.txtZY1.Text)
        Assert.Contains("愛(いと)", Items(Main.lstZY3))
        Main.lstZY3.SelectedItem = "愛(いと)"
        Click(Main.btnZYEnter)
        Assert.Equal("[00:01.00]愛(いと)しい人よ", Main.lstZY2.Items(0))
    End Sub
End Class
