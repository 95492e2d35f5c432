''' <summary>
''' Checks the romaji tab. ToRome loads lines into lstRome1, clicks btnRomeChange and returns
''' lstRome2. The tests cover kanji readings, annotations, the particle は and the text tab's
''' find/replace acting on romaji output.
''' </summary>
Public Class RomeTests
    Inherits FormFixture

    Private Function ToRome(ParamArray lines As String()) As String()
        Main.lstRome1.Items.Clear()
        Main.lstRome1.Items.AddRange(lines)
        Click(Main.btnRomeChange)
        Return Items(Main.lstRome2)
    End Function

    <Fact>
    Public Sub OpenConvertDeleteSave_WritesPhoneticNameBesideTheSource()
        Main.txtRomePath.Text = WriteFile("rome.txt", "君の事だけ" & vbLf & "作詞")
        FileRomeOpen(Main.txtRomePath.Text, Main)
        ' With cbxRome1, unannotated kanji get their readings in parentheses. Without it, as in
        ' the help example below, 君の事だけ gives only no da ke.
        Main.cbxRome1.Checked = True
        Main.cbxTextFind.Checked = True ' the text tab's find/replace applies here too
        Main.txtTextFind1.Text = "ke"
        Main.txtTextFind2.Text = "ke ke"
        Click(Main.btnRomeChange)
        Main.lstRome2.SelectedIndex = 1
        ' The converted 作詞 line is removed before saving, so only one line is written.
        Click(Main.btnRomeDel)
        Click(Main.btnRomeSave)
        AssertSaved("(音)rome.txt", {"(ku n) no (ji) da ke ke"})
    End Sub

    <Fact>
    Public Sub HelpExamples_AnnotationsAndHaWa()
        ' Annotations in parentheses supply the readings, and the particle は is written {wa} while
        ' the は in はらない stays ha.
        Assert.Equal({"no da ke", "(ki mi) no (ko to) da ke", "(ko n do) ko so {wa} i ji wo ha ra na i"},
                     ToRome("君の事だけ", "君(きみ)の事(こと)だけ", "今度(こんど) こそは いじを はらない"))
    End Sub

    <Fact>
    Public Sub NoUTa_ReadsUInBothScripts()
        Assert.Equal({"bo ku no u ta", "bo ku no u ta"}, ToRome("ぼくのうた", "ボクノウタ"))
    End Sub
End Class
