''' <summary>
''' Drives the 汉字注音 (kanji-annotation) tab of Main through its real event handlers and checks the
''' list rows, the files it writes and the readings it offers. Each test first loads a lyric file
''' and clicks one line, which copies that line into rtxtZYtext. Mouse selection there is simulated
''' with raw window messages. That selection fills txtZY1 and the candidate list lstZY3, which the
''' Enter, Reset, Revise and Save buttons then act on.
''' </summary>
Public Class ZhuYinTests
    Inherits FormFixture

    ''' <summary>Opens a file on the 汉字注音 tab and clicks one of its lines, which writes LastTemp.txt.</summary>
    Private Sub OpenAndPickLine(ByVal text As String, Optional ByVal index As Integer = 0)
        Main.Show()
        Main.TabControl1.SelectedTab = Main.TabPage13
        Main.txtZYpath.Text = WriteFile("zy.lrc", text)
        FileHZZYOpen(Main.txtZYpath.Text, Main.lstZY1, Main.lstZY2, Main)
        Main.lstZY2.SelectedIndex = index
        ' The click is what copies the chosen row into rtxtZYtext, so every later selection works
        ' on that line.
        MadeInProgramFolder(Sub() Raise(Main.lstZY2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
    End Sub

    ''' <summary>Sends the box the window messages of a left-button press, move or release at a character.</summary>
    Private Shared Sub Send(ByVal box As RichTextBox, ByVal msg As Integer, ByVal buttonDown As Boolean, ByVal charIndex As Integer)
        ' The (1,4) offset moves the point off the glyph's top-left corner into the character
        ' itself. For example, (20,3) becomes (21,7).
        Dim p As Point = box.GetPositionFromCharIndex(charIndex) + New Size(1, 4)
        ' lParam packs Y in the high word and X in the low word, so (21,7) gives 7*65536+21 =
        ' 458773. wParam 1 marks the left button as held.
        Dim m As Message = Message.Create(box.Handle, msg, New IntPtr(If(buttonDown, 1, 0)), New IntPtr(p.Y * 65536 + p.X))
        ' WndProc is protected, so reflection is the only way to feed the message through the
        ' control's normal handling.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {m})
    End Sub

    ''' <summary>
    ''' Standard Win32 left-button and mouse-move message codes.
    ''' </summary>
    Private Const Down As Integer = &H201, Up As Integer = &H202, DoubleClick As Integer = &H203, Move As Integer = &H200

    ''' <summary>
    ''' A press, a move and a release selects the text from first up to last, so (10,11) selects one
    ''' character.
    ''' </summary>
    Private Sub DragOver(ByVal first As Integer, ByVal last As Integer)
        Send(Main.rtxtZYtext, Down, True, first)
        Send(Main.rtxtZYtext, Move, True, last)
        Send(Main.rtxtZYtext, Up, False, last)
    End Sub

    <Fact>
    Public Sub SelectingWithTheMouse_ShowsCandidatesAndAnnotates()
        OpenAndPickLine("[00:01.00]愛しい人よ")
        ' A double-click selects a word; Mono raises no SelectionChanged for it.
        For Each msg In {Down, Up, DoubleClick, Up}
            ' The button flag is set on every message except the releases. Index 10 is the first
            ' character after the ten-character "[00:01.00]" timestamp.
            Send(Main.rtxtZYtext, msg, msg <> Up, 10)
        Next
        Assert.NotEqual("", Main.txtZY1.Text)
        Assert.Equal(Main.rtxtZYtext.SelectedText, Main.txtZY1.Text)
        DragOver(10, 11)
        Assert.Equal("愛", Main.txtZY1.Text)
        Assert.Contains("愛(いと)", Items(Main.lstZY3))
        Main.lstZY3.SelectedItem = "愛(いと)"
        Click(Main.btnZYEnter)
        ' The chosen reading is written into the list row straight after the kanji.
        Assert.Equal("[00:01.00]愛(いと)しい人よ", Main.lstZY2.Items(0))
    End Sub

    <Fact>
    Public Sub ByHand_ClearResetReviseAndSave()
        Dim lastTemp As String = Path.Combine(Application.StartupPath, "LastTemp.txt")
        OpenAndPickLine("[00:01.00]爱しい人よ" & vbLf & "[00:02.00]君の声", 1)
        Assert.Equal("[00:02.00]君の声", Main.rtxtZYtext.Text)
        Assert.Equal({"[00:01.00]爱しい人よ", "[00:02.00]君の声"}, File.ReadAllLines(lastTemp))
        ' With no row selected, neither the key-up nor the click may replace the line already
        ' shown.
        Main.lstZY2.SelectedIndex = -1 ' as after tabbing into the list or clicking below its rows
        Raise(Main.lstZY2, "OnKeyUp", New KeyEventArgs(Keys.Down))
        Raise(Main.lstZY2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("[00:02.00]君の声", Main.rtxtZYtext.Text)
        ' Characters 11 to 12 of "[00:02.00]君の声" select の.
        DragOver(11, 12)
        Assert.Equal("の", Main.txtZY1.Text)
        Assert.Equal("清除", Main.btnZYReset.Text)
        ' The first click deletes the selection from the row, and the second puts it back.
        Click(Main.btnZYReset)
        Assert.Equal("[00:02.00]君声", Main.lstZY2.Items(1))
        Click(Main.btnZYReset)
        Assert.Equal("[00:02.00]君の声", Main.lstZY2.Items(1))
        OpenAndPickLine("[00:01.00]爱しい人よ")
        DragOver(10, 11)
        Assert.Equal("爱", Main.txtZY1.Text)
        Assert.Contains("愛(あい)", Items(Main.lstZY3))
        ' Revise turns the simplified 爱 in txtZY1 into 愛.
        Click(Main.BtnHZZYrevise)
        Assert.Equal("愛", Main.txtZY1.Text)
        Main.txtZY2.Text = "愛(あい)"
        Click(Main.btnZYEnter)
        Main.rbZYLRC.Checked = True
        Click(Main.btnZYsave)
        AssertSaved("☆zy.lrc", {"[00:01.00]愛(あい)しい人よ"})
    End Sub

    <Fact>
    Public Sub SaveAndReopen_LoadsTheSavedFileOnTheTextTab()
        OpenAndPickLine("[00:01.00]君の声")
        Main.cbxZYSOS.Checked = True
        Click(Main.btnZYsave)
        ' With cbxZYSOS checked, saving also opens the ☆-prefixed output on the text tab.
        Assert.Equal(Path.Combine(Dir, "☆zy.txt"), Main.txtTextPath.Text)
        Assert.Equal({"[00:01.00]君の声"}, Items(Main.lstText1))
    End Sub

    <Fact>
    Public Sub Automatic_OneLineAllLinesAndAContextReading()
        OpenAndPickLine("[00:01.00]君の声" & vbLf & "愛(あい)しい" & vbLf & "夢")
        Main.cbxZYAuto.Checked = True
        Main.cbxZYAutoAdd.Checked = False
        ' With cbxZYAuto checked, only the current line is annotated. The one-key button then
        ' annotates every line.
        Click(Main.btnZYAuto)
        Assert.Equal("[00:01.00]君(くん)の声(せい)", Main.lstZY2.Items(0))
        Assert.Equal("[00:01.00]君(くん)の声(せい)", Main.rtxtZYtext.Text)
        Main.cbxZYAuto.Checked = False
        Click(Main.btnZYonekey)
        ' The context reading いと replaces あい before しい.
        Assert.Equal({"[00:01.00]君(くん)の声(せい)", "愛(いと)しい", "夢(む)"}, Items(Main.lstZY2))
        Assert.Equal(Items(Main.lstZY2), File.ReadAllLines(Path.Combine(Application.StartupPath, "LastTemp.txt")))
    End Sub

    <Fact>
    Public Sub AutoPhAlValue_ReadsTheKanjiFromTheTextAroundIt()
        ' The arguments are a candidate, the text after it and the text before it. An empty result
        ' means the context rule does not apply.
        Assert.Equal("愛(いと)", AutoPhAlValue("愛(あい)", "しいね", ""))
        Assert.Equal("頃(ごろ)", AutoPhAlValue("頃(ころ)", "", "あの"))
        Assert.Equal("", AutoPhAlValue("愛", "しい", ""))
        Assert.Equal("", AutoPhAlValue("愛(あい)", "する", ""))
        Assert.Equal("", AutoPhAlValue("愛(あい))", "しいね", ""))
    End Sub
End Class
