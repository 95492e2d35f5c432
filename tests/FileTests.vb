''' <summary>
''' Checks the shared file routines: every opener, from the text, kana and romaji tabs to the
''' temporary, reading-list and debug lists, must read an LF-only file to its end. Two name parsers
''' split a path into the shared FileName, FilePath, FileDir and FileSuffix fields.
''' </summary>
Public Class FileTests
    Inherits FormFixture

    <Fact>
    Public Sub OpenRoutines_ReadAnLfFileOver300BytesToItsEnd()
        ' Forty long lines joined by LF alone give a file of well over 2000 bytes. A reader that
        ' stops early or expects CRLF would lose lines.
        Dim lines = Enumerable.Range(1, 40).Select(Function(i) String.Format("[00:{0:00}.00]きみのこえがきこえるよあいしてるよね", i)).ToArray
        Dim src As String = WriteFile("lf.lrc", String.Join(vbLf, lines) & vbLf)
        Assert.True(New FileInfo(src).Length > 2000)
        FileTextOpen(src, Main)
        FileKanaOpen(src, Main)
        FileRomeOpen(src, Main)
        Dim temp1 As New ListBox, temp2 As New ListBox, debugList As New ListBox
        FileTempOpen(src, temp1, temp2, Main, 65535)
        FileHZZYOpen(src, Main.lstZY1, Main.lstZY2, Main)
        Debug_Mod_Open(src, debugList, Main)
        ' No message means no opener rejected the file as too long or not lyrics.
        Assert.Empty(Messages)
        For Each lst In {Main.lstText1, Main.lstKana1, Main.lstRome1, temp1, Main.lstZY1, Main.lstZY2, debugList}
            Assert.Equal(lines, Items(lst))
        Next
    End Sub

    <Fact>
    Public Sub FileNameAnalyse_TakesEveryOpenedSuffixInAnyCase()
        FileNameAnalyse("/music/first.lrc", "")
        FileNameAnalyse("/music/a/SONG.LRC", "")
        ' With an empty base folder, FileDir is a single backslash.
        Assert.Equal({"SONG", "/music/a/", "\"}, {FileName, FilePath, FileDir})
        FileNameAnalyse("/music/b/poem.rtf", "/music")
        ' FileDir is the part of FilePath after the base folder, here /b/.
        Assert.Equal({"poem", "/music/b/", "/b/"}, {FileName, FilePath, FileDir})
        FileNameAnalyse("/music/c/cover.jpg", "")
        ' A jpg is not an accepted suffix, so the fields keep the values from the poem.rtf call.
        Assert.Equal("poem", FileName)
    End Sub

    <Fact>
    Public Sub FileNameRevise_SplitsSuffixAndANameWithoutDotHasNone()
        FileNameRevise("/music/a.b.lrc")
        ' Only the last dot splits off the suffix, so a.b stays whole as the name.
        Assert.Equal({"/music/", "a.b", ".lrc"}, {FilePath, FileName, FileSuffix})
        FileNameRevise("/music/README")
        Assert.Equal({"/music/", "README", ""}, {FilePath, FileName, FileSuffix})
    End Sub
End Class
