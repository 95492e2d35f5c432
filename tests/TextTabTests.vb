Public Class TextTabTests
    Inherits FormFixture

    <Fact>
    Public Sub OpenConvertSave_RemovesTimeTagsAndCorrectsKanji()
        Dim src As String = WriteFile("song.lrc", "[00:01.00]爱してる" & vbLf & "[00:02.50]君の声")
        Main.txtTextPath.Text = src
        FileTextOpen(src, Main)
        Main.cbxTextTime.Checked = True
        Click(Main.btnTextChange)
        Assert.Equal({"愛してる", "君の声"}, Items(Main.lstText2))
    End Sub
End Class
