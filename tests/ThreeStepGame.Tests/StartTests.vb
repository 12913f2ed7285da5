''' <summary>
''' Checks that a new form links each of its 25 numbered board squares, PicBackW and PicBackG
''' controls, and ten PicA and PicB controls into its arrays, gives every square an image, and sets
''' lang, narabe and a nonzero MIDI handle.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsTheBoardAndOpensTheMidiDevice()
        Dim f = NewForm()
        Try
            Dim pbox As PictureBox() = GetValue(f, "PBox")
            For i = 0 To 24
                ' Assert.Same requires each array slot to hold the numbered control itself, not an
                ' equal one.
                Assert.Same(GetValue(f, "PicBox" & i), pbox(i))
                Assert.NotNull(pbox(i).Image)
                Assert.Same(GetValue(f, "PicBackW" & i), CType(GetValue(f, "PBw"), PictureBox())(i))
                Assert.Same(GetValue(f, "PicBackG" & i), CType(GetValue(f, "PBg"), PictureBox())(i))
            Next
            For i = 0 To 9
                Assert.Same(GetValue(f, "PicA" & i), CType(GetValue(f, "PABox"), PictureBox())(i))
                Assert.Same(GetValue(f, "PicB" & i), CType(GetValue(f, "PBBox"), PictureBox())(i))
            Next
            Assert.Equal(1, GetValue(f, "lang"))
            Assert.Equal(2, GetValue(f, "narabe"))
            Assert.NotEqual(0, GetValue(f, "hMidiOut"))
        Finally
            ' Closing in Finally releases the form even when an assertion fails.
            f.Close()
        End Try
    End Sub
End Class
