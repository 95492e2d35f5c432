''' <summary>
''' Drives the batch tab end to end: files are put into lstAllFile as the open command would add
''' them, the option checkboxes choose what each conversion does, and btnAllChange acts on the whole
''' list. In file mode it writes converted copies into a new folder under the program folder, which
''' MadeInProgramFolder finds as the only new entry. After the tmsRenameFile menu item, the same
''' click renames the files in place and updates the list. The MD5 menu item turns renaming into
''' hashing.
''' </summary>
Public Class BatchTests
    Inherits FormFixture

    <Fact>
    Public Sub FileMode_ConvertsEachFileIntoTheDatedFolder()
        Dim a As String = WriteFile("a.lrc", "[00:01.00]ぼくのうた")
        ' The subfolder and the upper-case suffix show that neither stops a file from being taken;
        ' its output comes out as (音)B.txt.
        Dim b As String = WriteFile("sub/B.TXT", "[00:02.00]きみ")
        Main.lstAllFile.Items.AddRange({a, b, WriteFile("c.rtf", "x")}) ' as 批量打开 adds the chosen files
        ' Selecting the rtf entry and clicking btnAllListOut removes only that entry, leaving a
        ' and b in their order.
        Main.lstAllFile.SelectedIndex = 2
        Click(Main.btnAllListOut)
        Assert.Equal({a, b}, Items(Main.lstAllFile))
        ' Together these options drop the time tag and end in romaji, so [00:01.00]ぼくのうた becomes
        ' bo ku no u ta.
        Main.cbxAllmodText.Checked = True
        Main.cbxAllTime.Checked = True
        Main.cbxAllmodKana.Checked = True
        Main.rbAllKana2.Checked = True
        Main.cbxAllmodRome.Checked = True
        ' Single asserts that the click creates exactly one entry, the output folder.
        Dim outDir As String = MadeInProgramFolder(Sub() Click(Main.btnAllChange)).Single
        Assert.Equal({"bo ku no u ta"}, File.ReadAllLines(Path.Combine(outDir, "(音)a.txt")))
        Assert.Equal({"ki mi"}, File.ReadAllLines(Path.Combine(outDir, "(音)B.txt")))
        ' The message gives the folder as the startup path plus the new folder's name, with a
        ' trailing backslash.
        Assert.Equal("转换完毕！文件保存路径为" & Application.StartupPath & "\" & Path.GetFileName(outDir) & "\", Messages.Single)
        Click(Main.btnAllListClear)
        Assert.Empty(Main.lstAllFile.Items)
    End Sub

    <Fact>
    Public Sub FileMode_ReplaceOnlyWritesAReport()
        Main.lstAllFile.Items.AddRange({WriteFile("a.lrc", "君の声"), WriteFile("b.lrc", "夢")})
        Main.cbxAllFind.Checked = True
        Main.txtAllFind1.Text = "声"
        Main.txtAllFind2.Text = "歌声"
        ' A replace-only run makes two entries, the output folder and a report file beside it, so
        ' the folder is picked out as the one that is a directory.
        Dim made = MadeInProgramFolder(Sub() Click(Main.btnAllChange))
        Dim outDir As String = made.Single(Function(p) Directory.Exists(p))
        Assert.Equal({"君の歌声"}, File.ReadAllLines(Path.Combine(outDir, "a.txt")))
        Assert.Equal({"夢"}, File.ReadAllLines(Path.Combine(outDir, "b.txt")))
        ' The report names only files where a match was replaced; b.lrc has no 声, so it adds no
        ' line.
        Assert.Equal({"文件『a』发现匹配项,已替换!"}, File.ReadAllLines(outDir & ".txt"))
    End Sub

    <Fact>
    Public Sub RenameMode_CorrectsKanaReplacesAndHashes()
        Main.tmsRenameFile.PerformClick()
        Main.lstAllFile.Items.AddRange({WriteFile("爱.txt", "1"), WriteFile("ぼく.lrc", "2"), WriteFile("song-old.lrc", "3")})
        ' These settings correct 爱 to 愛, turn hiragana ぼく into katakana ボク, and delete -old,
        ' because the replacement box is empty.
        Main.cbxAllmodText.Checked = True
        Main.cbxAllText.Checked = True
        Main.cbxAllmodKana.Checked = True
        Main.rbAllKana2.Checked = True
        Main.cbxAllFind.Checked = True
        Main.txtAllFind1.Text = "-old"
        Click(Main.btnAllChange)
        ' Renamed files stay in the same folder, and the list is updated in place in its original
        ' order.
        Dim renamed = {"愛.txt", "ボク.lrc", "song.lrc"}.Select(Function(n) Path.Combine(Dir, n)).ToArray
        Assert.Equal(renamed, Items(Main.lstAllFile))
        Assert.All(renamed, Sub(p) Assert.True(File.Exists(p)))
        Assert.Equal("重命名完毕!", Messages.Single)
        Main.txtAllFind2.Text = "-old-new"
        ' Where the replacement contains the search text, each occurrence is replaced once, so
        ' a-old becomes a-old-new and not a longer chain.
        Assert.Equal("a-old-new", Mod_FileName_Replace("a-old", Main.txtAllFind1, Main.txtAllFind2))
        Main.lstAllFile.Items.Clear()
        Main.lstAllFile.Items.Add(WriteFile("x.lrc", "abc"))
        Main.MD5ToolStripMenuItem.PerformClick()
        Click(Main.btnAllChange)
        ' The expected name is the uppercase hex MD5 of the file's content abc. It is not derived
        ' from the name x, and the .lrc suffix is kept.
        Assert.True(File.Exists(Path.Combine(Dir, "900150983CD24FB0D6963F7D28E17F72.lrc")))
    End Sub
End Class
