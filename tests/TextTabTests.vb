''' <summary>
''' Covers the text tab. Convert writes the lines into an LF file, opens it with FileTextOpen,
''' clicks btnTextChange and returns lstText2. Each test sets the tab's checkboxes and radio buttons
''' first, so they show how one conversion applies time-tag removal, cut marks, text correction, the
''' candidate dialog and find/replace. Candidate choices are answered through the fixture's Answers
''' queue. Message boxes are read back from Messages.
''' </summary>
Public Class TextTabTests
    Inherits FormFixture

    ''' <summary>Converts lines on the ＬＲＣ处理 tab as 转换 does and returns the converted lines.</summary>
    Private Function Convert(ParamArray lines As String()) As String()
        ' The form is never shown here, so its Load handler does not run and these boxes would
        ' otherwise stay empty.
        Main.cmbTextDel1.Text = "/" ' the marks that frmMain_Load sets
        Main.cmbTextDel2.Text = "〖〗"
        Main.txtTextPath.Text = WriteFile("text.lrc", String.Join(vbLf, lines))
        FileTextOpen(Main.txtTextPath.Text, Main)
        Click(Main.btnTextChange)
        Return Items(Main.lstText2)
    End Function

    <Fact>
    Public Sub OpenConvertSave_WritesStarNameBesideTheSource()
        Main.cbxTextTime.Checked = True
        Main.cbxTextFind.Checked = True
        Main.txtTextFind1.Text = "声"
        Main.txtTextFind2.Text = "歌"
        ' Time tags go, spaces around the text are trimmed, 爱 is corrected to 愛, and 声 is replaced
        ' by 歌.
        Assert.Equal({"愛してる", "君の歌"}, Convert("[00:01.00]爱してる", "[00:02.50]  君の声  "))
        Click(Main.btnTextSave)
        ' Saving as text adds the ★ prefix and changes .lrc to .txt.
        AssertSaved("★text.txt", {"愛してる", "君の歌"})
    End Sub

    <Fact>
    Public Sub HandOn_ConvertedLinesGoToTheKanaPhoneticAndAnnotationTabs()
        Main.cbxTextToKana.Checked = True
        Main.cbxTextToRome.Checked = True
        Convert("[00:01.00]ぼくのうた")
        Dim src As String = Main.txtTextPath.Text
        ' The other tabs receive the converted lines; with time-tag removal off, the tag comes
        ' through unchanged.
        Assert.Equal({"[00:01.00]ぼくのうた"}, Items(Main.lstKana1))
        Assert.Equal({"[00:01.00]ぼくのうた"}, Items(Main.lstRome1))
        Assert.Equal({src, src}, {Main.txtKanaPath.Text, Main.txtRomePath.Text})
        Main.cbxKanaToRome.Checked = True
        Main.rbKana2.Checked = True
        Click(Main.btnKanaChange)
        ' cbxKanaToRome sends the kana tab's katakana output on to the romaji tab, replacing its
        ' list.
        Assert.Equal({"[00:01.00]ボクノウタ"}, Items(Main.lstRome1))
        Main.cbxTextToKana.Checked = False
        Main.cbxTextToRome.Checked = False
        Main.cbxTextToHZZY.Checked = True
        Click(Main.btnTextChange)
        Assert.Equal({"[00:01.00]ぼくのうた"}, Items(Main.lstZY1))
        Assert.Equal({"[00:01.00]ぼくのうた"}, Items(Main.lstZY2))
        Assert.Equal(src, Main.txtZYpath.Text)
    End Sub

    <Fact>
    Public Sub TimeTags_AllLeadingTagsGoAndAnUnclosedOneStays()
        Main.cbxTextTime.Checked = True
        Main.cbxTextText.Checked = False
        ' Only tags at the start of a line are removed, and all of them go. An unclosed tag, or
        ' one after the text, stays.
        Assert.Equal({"歌", "[00:03.00", "歌[00:04]"}, Convert("[00:01.00][00:02.00]歌", "[00:03.00", "歌[00:04]"))
    End Sub

    <Fact>
    Public Sub SlashCut_DropsTheRestButNeverEmptiesTheLine()
        Main.rbTextDel1.Checked = True
        ' The text is cut from the slash onward, but a slash at the start would leave nothing, so
        ' that line is kept whole.
        Assert.Equal({"歌", "/訳"}, Convert("歌/translation", "/訳"))
    End Sub

    <Fact>
    Public Sub PairRemoval_DropsEachPairThenAnOpenerCutsTheRest()
        Main.rbTextDel2.Checked = True
        ' Each 〖…〗 pair is removed. A leftover opener cuts everything after it, while a closer
        ' without an opener stays.
        Assert.Equal({"君の歌", "夢", "夢〗", "歌〗君"}, Convert("君〖きみ〗の歌〖うた〗", "夢〖ゆめ", "夢〗", "歌〗君〖きみ"))
    End Sub

    <Fact>
    Public Sub SeparateMode_LeavesTextAfterTheMarkUncorrected()
        Main.cbxTextSeparate.Checked = True
        Main.rbTextDel1.Checked = True
        Main.cbxTextWord.Checked = False
        ' Only the part before the mark is corrected; 爱 after the slash stays as written.
        Assert.Equal({"愛/爱"}, Convert("爱/爱"))
    End Sub

    <Fact>
    Public Sub Replace_RestartsFromTheStartAfterEachReplacement()
        Main.cbxTextText.Checked = False
        Main.cbxTextFind.Checked = True
        Main.txtTextFind1.Text = "ab"
        Main.txtTextFind2.Text = "b"
        ' aab becomes ab, and the search starts again from the beginning, so ab becomes b.
        Assert.Equal({"b"}, Convert("aab"))
        Main.txtTextFind1.Text = "声"
        Main.txtTextFind2.Text = "歌声"
        ' A replacement that contains the search text is still applied once per original
        ' occurrence.
        Assert.Equal({"歌声と歌声"}, Convert("声と声"))
    End Sub

    <Fact>
    Public Sub CandidateDialog_PickTypeDefaultAndAbort()
        Main.cbxTextTG.Checked = False
        Main.cbxTextWord.Checked = False
        ' Each of the first four 发 lines opens the dialog. The first answer picks the second
        ' candidate, 髪.
        Answers.Enqueue(Sub(d)
                            Assert.Equal({"発", "髪"}, Items(d.lstText))
                            d.lstText.SelectedIndex = 1
                            Click(d.OK_Button)
                        End Sub)
        Answers.Enqueue(Sub(d)
                            d.txt3.Text = "發"
                            Click(d.OK_Button)
                        End Sub)
        ' Cancel leaves the default candidate 発, the first in the list.
        Answers.Enqueue(Sub(d) Click(d.Cancel_Button))
        ' Force exit on the fourth line stops the run: lines four and five produce nothing, one
        ' abort message is shown, and forceFlag is cleared again.
        Answers.Enqueue(Sub(d) Click(d.btnForceExit))
        Assert.Equal({"髪", "發", "発"}, Convert("发", "发", "发", "发", "发"))
        Assert.Equal("用户中止！", Messages.Single)
        Assert.False(forceFlag)
    End Sub

    <Fact>
    Public Sub LineOverTheLimit_RejectsTheWholeFile()
        ' A line of 101 characters, one more than 100, rejects the whole file: the list stays
        ' empty and the path box is cleared.
        Main.txtTextPath.Text = WriteFile("long.txt", "短い" & vbLf & New String("あ"c, 101))
        FileTextOpen(Main.txtTextPath.Text, Main)
        Assert.Empty(Main.lstText1.Items)
        Assert.Equal("", Main.txtTextPath.Text)
        Assert.Equal("@_@,[long]这真的歌词文本咩?", Messages.Single)
    End Sub
End Class
