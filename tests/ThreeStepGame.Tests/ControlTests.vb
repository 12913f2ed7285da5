''' <summary>
''' Drives Form1's option controls through reflection and checks the state they leave behind. The
''' level radio buttons set lvl, and Level follows at the next start. The arrangement buttons choose
''' placing by hand or automatic placing. The language buttons relabel controls and messages. The
''' version and quit menu items show, hide or close. Each test builds its own form and closes it in
''' Finally, so no state carries from one test to the next.
''' </summary>
Public Class ControlTests
    <Fact>
    Public Sub LevelBoxSetsTheLevelOfTheNextGame()
        Dim f = NewForm()
        Try
            ' A fresh form starts with lvl 2. Checking RadioButton3 changes lvl at once, but Level
            ' is asserted only after StartGame.
            Assert.Equal(2, GetValue(f, "lvl"))
            CType(GetValue(f, "RadioButton3"), RadioButton).Checked = True
            Assert.Equal(3, GetValue(f, "lvl"))
            StartGame(f)
            Assert.Equal(3, GetValue(f, "Level"))
            Dim kind As Integer() = GetValue(f, "KindA")
            ' After automatic placing, the squares 0, 1, 5, then 3, 4, 9, then 6, 7, 8 must each
            ' hold three distinct kinds, so this layout repeats no kind within a group.
            For Each group In {({0, 1, 5}), ({3, 4, 9}), ({6, 7, 8})}
                Assert.Equal(3, group.Select(Function(s) kind(s)).Distinct().Count())
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ArrangementBoxesChooseHandOrAutomaticPlacing()
        Dim f = NewForm()
        Try
            CType(GetValue(f, "RadioButton4"), RadioButton).Checked = True
            StartGame(f)
            ' With RadioButton4 the pieces are placed by hand: Tj stays 0 and every picture in
            ' both racks holds a piece waiting to be put down.
            Assert.Equal(0, GetValue(f, "Tj"))
            For i = 0 To 9
                Assert.NotNull(CType(GetValue(f, "PicA" & i), PictureBox).Image)
                Assert.NotNull(CType(GetValue(f, "PicB" & i), PictureBox).Image)
            Next

            CType(GetValue(f, "RadioButton5"), RadioButton).Checked = True
            StartGame(f)
            ' RadioButton5 restores automatic placing, which shows after a new start as Tj 20.
            Assert.Equal(20, GetValue(f, "Tj"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LanguageButtonsRelabelTheFormAndTheMessages()
        Dim f = NewForm()
        Try
            ' Button2 sets lang to 2 and relabels the controls at once. The welcome text only
            ' appears once a game starts, so StartGame comes before that check. Button3 then
            ' returns lang to 1.
            CType(GetValue(f, "Button2"), Button).PerformClick()
            Assert.Equal(2, GetValue(f, "lang"))
            Assert.Equal("START", CType(GetValue(f, "btnSTART"), Button).Text)
            Assert.Equal("Fix", CType(GetValue(f, "BtnFix1"), Button).Text)
            Assert.Equal("Level selection ", CType(GetValue(f, "GroupBox1"), GroupBox).Text)
            Assert.Equal("Your Backyard", CType(GetValue(f, "Label1"), Label).Text)
            StartGame(f)
            Assert.Equal(" Welcome to the RODEO BOARD!!", CType(GetValue(f, "RichTextBox1"), RichTextBox).Text)

            CType(GetValue(f, "Button3"), Button).PerformClick()
            Assert.Equal(1, GetValue(f, "lang"))
            Assert.Equal("開始", CType(GetValue(f, "btnSTART"), Button).Text)
            Assert.Equal("駒並べ選択", CType(GetValue(f, "GroupBox2"), GroupBox).Text)
            Assert.Equal("あなたの陣営", CType(GetValue(f, "Label1"), Label).Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VersionItemsShowAndHideTheirText()
        Dim f = NewForm()
        Try
            Dim help As RichTextBox = GetValue(f, "RichTexthelp")
            ' MenuItem17 and MenuItem19 each fill RichTexthelp with the version text in one
            ' language and show it. MenuItem18 and MenuItem20 hide it again.
            CType(GetValue(f, "MenuItem17"), MenuItem).PerformClick()
            Assert.True(help.Visible)
            Assert.StartsWith("バージョン", help.Text)
            CType(GetValue(f, "MenuItem18"), MenuItem).PerformClick()
            Assert.False(help.Visible)

            CType(GetValue(f, "MenuItem19"), MenuItem).PerformClick()
            Assert.True(help.Visible)
            Assert.StartsWith("Version", help.Text)
            CType(GetValue(f, "MenuItem20"), MenuItem).PerformClick()
            Assert.False(help.Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Theory>
    <InlineData("MenuQuit")>
    <InlineData("MenuEnd")>
    Public Sub QuitItemsCloseTheForm(item As String)
        Dim f = NewForm()
        ' Closing a shown form disposes it, so IsDisposed proves that the item closed the form,
        ' and no Finally is needed here.
        CType(GetValue(f, item), MenuItem).PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
