''' <summary>
''' Checks the menu items that load help text and that store or read the game record. Because those
''' files are found through the current directory, each test sets that directory first and restores
''' it in Finally. One test writes the language, arrangement, level, sound, piece set and fifteen
''' bout scores into a fresh temporary directory, then reads them into a new form. Another loads the
''' record kept beside the test binaries and expects every setting back at its starting value.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' GetValue returns Object, and the MenuItem return type narrows it, so callers can use
    ''' PerformClick directly.
    ''' </summary>
    Private Shared Function Item(f As Object, name As String) As MenuItem
        Return GetValue(f, name)
    End Function

    <Fact>
    Public Sub HowToPlayOpensTheHelpFileAndCloseHidesIt()
        Dim f = NewForm()
        Dim old = IO.Directory.GetCurrentDirectory()
        Try
            ' The help files are expected beside the test binaries, so the current directory is
            ' moved there before the items are clicked.
            IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
            Dim help As RichTextBox = GetValue(f, "RichTexthelp")
            ' MenuItem21 and MenuItem23 each load the help in one language and show it; MenuItem22
            ' and MenuItem24 hide it again.
            Item(f, "MenuItem21").PerformClick()
            Assert.True(help.Visible)
            Assert.Contains("将踏陣の遊び方", help.Text)
            Item(f, "MenuItem22").PerformClick()
            Assert.False(help.Visible)

            Item(f, "MenuItem23").PerformClick()
            Assert.True(help.Visible)
            Assert.Contains("How to play Rodeo board", help.Text)
            Item(f, "MenuItem24").PerformClick()
            Assert.False(help.Visible)
        Finally
            IO.Directory.SetCurrentDirectory(old)
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StoredRecordIsReadBack()
        ' A new uniquely named directory keeps this record apart from the shipped one and from
        ' other runs. It is deleted, with its contents, in the second Finally.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "rodeo" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim old = IO.Directory.GetCurrentDirectory()
        IO.Directory.SetCurrentDirectory(dir)
        Dim f = NewForm()
        Try
            CType(GetValue(f, "Button2"), Button).PerformClick()
            CType(GetValue(f, "RadioButton4"), RadioButton).Checked = True
            CType(GetValue(f, "RadioButton3"), RadioButton).Checked = True
            CType(GetValue(f, "Checksound"), CheckBox).Checked = True
            SetValue(f, "Koma", 1)
            Dim sc As Integer() = GetValue(f, "Sc")
            ' Every fifth bout (i = 4, 9, 14) gets 2 and the rest get 1, giving twelve 1s and
            ' three 2s. That is why the read-back rank text reports 12wins.
            For i = 0 To 14
                sc(i) = If(i Mod 5 = 4, 2, 1)
            Next
            ' MenuItem29 writes the record. The form is then closed and a new one made, so
            ' anything checked afterwards can only have come from the file.
            Item(f, "MenuItem29").PerformClick()
        Finally
            f.Close()
        End Try

        f = NewForm()
        Try
            ' MenuItem14 reads the record into the fresh form and should restore the language,
            ' arrangement, level, sound, Koma and bout rows.
            Item(f, "MenuItem14").PerformClick()
            Assert.Equal(2, GetValue(f, "lang"))
            Assert.Equal("START", CType(GetValue(f, "btnSTART"), Button).Text)
            Assert.Equal(1, GetValue(f, "narabe"))
            Assert.True(CType(GetValue(f, "RadioButton4"), RadioButton).Checked)
            Assert.Equal(3, GetValue(f, "Level"))
            Assert.True(CType(GetValue(f, "RadioButton3"), RadioButton).Checked)
            Assert.True(CType(GetValue(f, "Checksound"), CheckBox).Checked)
            Assert.Equal(1, GetValue(f, "Koma"))
            Dim wcbox = CType(GetValue(f, "WCbox"), PictureBox).Image
            Dim bcbox = CType(GetValue(f, "BCbox"), PictureBox).Image
            Dim rowA As PictureBox() = GetValue(f, "WLpbxA")
            For i = 0 To 14
                ' Images are compared by reference: a bout scored 2 must show BCbox's image, and a
                ' bout scored 1 must show WCbox's image.
                Assert.Same(If(i Mod 5 = 4, bcbox, wcbox), rowA(i).Image)
            Next
            Dim rank As RichTextBox = GetValue(f, "RichTextBox2")
            Assert.True(rank.Visible)
            Assert.Contains("12wins", rank.Text)
            Assert.Contains("'SEKIWAKE'/3rd Champion", rank.Text)
        Finally
            f.Close()
            IO.Directory.SetCurrentDirectory(old)
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub ShippedRecordHoldsTheNewProgramState()
        Dim old = IO.Directory.GetCurrentDirectory()
        Dim f = NewForm()
        Try
            CType(GetValue(f, "Button2"), Button).PerformClick()
            CType(GetValue(f, "RadioButton3"), RadioButton).Checked = True
            ' The settings are changed before the directory moves and MenuItem27 loads the shipped
            ' record. Loading must undo the changes: lang back to 1, narabe 2, Level 2 with
            ' RadioButton2, sound off, Koma 0, and no scores or bout pictures.
            IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
            Item(f, "MenuItem27").PerformClick()
            Assert.Equal(1, GetValue(f, "lang"))
            Assert.Equal(2, GetValue(f, "narabe"))
            Assert.Equal(2, GetValue(f, "Level"))
            Assert.True(CType(GetValue(f, "RadioButton2"), RadioButton).Checked)
            Assert.False(CType(GetValue(f, "Checksound"), CheckBox).Checked)
            Assert.Equal(0, GetValue(f, "Koma"))
            Assert.All(CType(GetValue(f, "Sc"), Integer()), Sub(s) Assert.Equal(0, s))
            Assert.All(CType(GetValue(f, "WLpbxA"), PictureBox()), Sub(p) Assert.Null(p.Image))
        Finally
            IO.Directory.SetCurrentDirectory(old)
            f.Close()
        End Try
    End Sub
End Class
