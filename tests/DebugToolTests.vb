''' <summary>
''' The history tab's debug tools (アナリシス), each run through the button with a base file and a
''' file list, as a user does once the program was started with /debug.
''' </summary>
Public Class DebugToolTests
    Inherits FormFixture

    Public Sub New()
        ' Each test starts with the debug setup already applied, so the title, the tab name and
        ' FileReadLong at 1000 hold for every test below.
        Debug_Load(Main)
    End Sub

    Public Overrides Sub Dispose()
        ' These module fields are shared by every test, so they are put back to their normal
        ' values. Otherwise a later test, such as the 101-character line check, would still run
        ' under the relaxed debug limits.
        FileReadLong = 100
        FileReadflag = True
        DebugMode = False
        MyBase.Dispose()
    End Sub

    ''' <summary>Runs the tool chosen by rb and returns each result file's name and lines.</summary>
    Private Function Run(ByVal rb As RadioButton, ByVal base As String, ByVal list As String) As Dictionary(Of String, String())
        ' The base file goes in by path. The list file is the only entry in the file list, so each
        ' tool reads exactly one input.
        Main.txtDebugBasePath.Text = WriteFile("base.txt", base)
        Main.lstDebugFilelist.Items.Clear()
        Main.lstDebugFilelist.Items.Add(WriteFile("list.txt", list))
        rb.Checked = True
        ' Results are keyed by file name because each tool writes its output as new files in the
        ' program folder.
        Return MadeInProgramFolder(Sub() Click(Main.btnDebugAnalysis)).ToDictionary(Function(f) Path.GetFileName(f), Function(f) File.ReadAllLines(f))
    End Function

    <Fact>
    Public Sub DebugLoad_SetsDebugTitleAndRelaxedLimits()
        Assert.Equal("LRC Kana Tools [Debug]", Main.Text)
        Assert.Equal("デバッグ", Main.TabDebug.Text)
        Assert.Equal(1000, FileReadLong)
    End Sub

    <Fact>
    Public Sub Alphabet_ListsKanjiRunsMissingFromBase()
        ' Base tokens match only whole kanji runs: 愛 alone is found, but 夢見 and 恋人 are not tokens,
        ' even though 夢 is.
        Dim r = Run(Main.rbDebugAlphabet, """愛"",""夢""", "愛してる夢見る恋人")
        Assert.Equal({"夢見", "恋人"}, r.Values.Single)
    End Sub

    <Fact>
    Public Sub Word_ListsKanjiMissingFromBase()
        ' This tool checks each kanji on its own, so only 見 and 人 are missing from the three base
        ' tokens.
        Dim r = Run(Main.rbDebugWord, """愛"",""夢"",""恋""", "愛してる夢見る恋人")
        Assert.Equal({"見", "人"}, r.Values.Single)
    End Sub

    <Fact>
    Public Sub Phonetic_ListsAnnotatedWordsTheTableLacks()
        ' Only annotated words not already known are written, with their annotation kept; 愛(あい)
        ' drops out here.
        Dim r = Run(Main.rbDebugPhonetic, "", "漢字(かんじ)と愛(あい)")
        Assert.Equal({"漢字(かんじ)"}, r.Values.Single)
    End Sub

    <Fact>
    Public Sub GeneralWordProduce_WritesCaseLineWithVariants()
        Dim r = Run(Main.rbDebugGeneralProduce, "", "闇夜")
        ' The output is a tab-separated Case line: the variant form 暗夜 comes first, then the
        ' input, and the input is repeated inside the array.
        Assert.Equal({"Case " & vbTab & "暗夜" & vbTab & "," & vbTab & "闇夜" & vbTab & ": strTG= New String() {" & vbTab & "闇夜" & vbTab & "}'"}, r.Values.Single)
    End Sub

    <Fact>
    Public Sub GeneralWordAnalyse_ListsVariantLinesNoBaseLineHolds()
        ' 闇の中で occurs inside the base line and is dropped. The kana-only あいうえお is not listed
        ' either.
        Dim r = Run(Main.rbDebugGeneralAnalyse, "闇の中で歌う", "才能ある人" & vbLf & "闇の中で" & vbLf & "あいうえお")
        Assert.Equal({"才能ある人"}, r.Values.Single)
    End Sub

    <Fact>
    Public Sub SuperfluousCheck_ListsTokensRepeatedInBase()
        Dim r = Run(Main.rbDebugSuperfluousCheck, """愛"",""恋""" & vbLf & """愛""", """愛"",""恋""")
        ' 愛 appears on both base lines, so it is reported with its quotes kept. 恋 appears once and
        ' is not reported.
        Assert.Equal({"""愛"""}, r.Values.Single)
    End Sub

    <Fact>
    Public Sub DataCheckSelf_ListsTokensRepeatedInTheFile()
        Dim r = Run(Main.rbDebugDataCheckSelf, "", "a,b" & vbLf & "b,c")
        ' b occurs on both lines of the list file, while a and c occur once each.
        Assert.Equal({"b"}, r.Values.Single)
    End Sub

    <Fact>
    Public Sub OutputSearch_WritesMatchingLinesPerTerm()
        Dim r = Run(Main.rbDebugOutputSearch, "愛", "愛してる" & vbLf & "夢" & vbLf & "愛してる")
        ' The output file's name begins with the search term in brackets. The matching line is
        ' written once, although the list file holds it twice.
        Assert.StartsWith("[愛]", r.Keys.Single)
        Assert.Equal({"愛してる"}, r.Values.Single)
    End Sub
End Class
