''' <summary>
''' Plays Form1's rules through its handlers and checks the board in KindA. There, squares 0–9 hold
''' the computer's kinds 11–13 and crown 18, squares 15–24 hold the player's kinds 1–3 and crown 8,
''' and squares 10–14 start empty. The tests follow automatic layouts, placing by hand in turn with
''' the computer, and the player's move stages in st from picking a piece to a win. They also cover
''' the Fix button ending a game as a loss or a draw, and the fifteen-bout scoreboard with its rank
''' comments. Each test creates its own form and closes it in Finally.
''' </summary>
Public Class GameTests
    ''' <summary>
    ''' The kinds are sorted, so a layout is compared by how many of each kind it holds, not by
    ''' which square holds them.
    ''' </summary>
    Private Shared Function Kinds(f As Object, first As Integer, count As Integer) As Integer()
        Return CType(GetValue(f, "KindA"), Integer()).Skip(first).Take(count).OrderBy(Function(k) k).ToArray()
    End Function

    Private Shared Function Picture(f As Object, name As String) As PictureBox
        Return GetValue(f, name)
    End Function

    ''' <summary>Clicks each square in turn; after each, the player's move stands at step st.</summary>
    Private Shared Sub Clicks(f As Object, st As Integer, ParamArray squares() As Integer)
        For Each square In squares
            ClickSquare(f, square)
            Assert.Equal(st, GetValue(f, "st"))
        Next
    End Sub

    <Fact>
    Public Sub StartWithAutomaticArrangementSetsBothSides()
        Dim f = NewForm()
        Try
            StartGame(f)
            Assert.Equal(20, GetValue(f, "Tj"))
            ' Automatic placing fills both sides at once, and Tj ends at 20. Squares 15–24 hold
            ' three each of 1–3 plus the crown 8, squares 0–9 hold three each of 11–13 plus 18,
            ' the middle row stays empty, and both racks are cleared.
            Assert.Equal({1, 1, 1, 2, 2, 2, 3, 3, 3, 8}, Kinds(f, 15, 10))
            Assert.Equal({11, 11, 11, 12, 12, 12, 13, 13, 13, 18}, Kinds(f, 0, 10))
            Assert.Equal(New Integer(4) {}, Kinds(f, 10, 5))
            For i = 0 To 9
                Assert.Null(Picture(f, "PicA" & i).Image)
                Assert.Null(Picture(f, "PicB" & i).Image)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LayoutsGiveThreeOfEachKindAndTheCrownOnSquareTwo()
        Dim f = NewForm()
        Try
            Dim kind As Integer() = GetValue(f, "KindA")
            ' Each of the three layouts runs a hundred times, and every run must give three of
            ' each kind with 18 on square 2.
            For round = 1 To 100
                For Each arrange In {"Akoma_narabe", "bkoma_narabe", "ckoma_narabe"}
                    CallMethod(f, arrange)
                    Assert.Equal({11, 11, 11, 12, 12, 12, 13, 13, 13, 18}, Kinds(f, 0, 10))
                    Assert.Equal(18, kind(2))
                Next
                ' These checks see the board left by ckoma_narabe, the last layout of each round:
                ' square 7 must differ in kind from squares 0 and 4.
                Assert.NotEqual(kind(7), kind(0))
                Assert.NotEqual(kind(7), kind(4))
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PlacingByHandTakesTheTwoLowerRowsInTurnWithTheComputer()
        Dim f = NewForm()
        Try
            CType(GetValue(f, "RadioButton4"), RadioButton).Checked = True
            StartGame(f)
            Dim hand = Picture(f, "PictBox1")
            Dim kind As Integer() = GetValue(f, "KindA")
            ' The computer's side is already laid out on squares 0–9 at start. The last check
            ' below requires those squares to be unchanged after all the hand placing.
            Dim planned = kind.Take(10).ToArray()
            ' A click on the computer's rack takes nothing into the hand, so the square after it
            ' stays empty, and a piece in hand keeps its kind (checked below).
            CallMethod(f, "PicB0_Click", GetValue(f, "PicB0"), EventArgs.Empty)
            ClickSquare(f, 15)
            Assert.Equal(0, kind(15))
            For i = 0 To 9
                CallMethod(f, "PicA0_Click", GetValue(f, "PicA" & i), EventArgs.Empty)
                Assert.NotNull(hand.Image)
                CallMethod(f, "PicB0_Click", GetValue(f, "PicB" & i), EventArgs.Empty)
                Dim tj = CInt(GetValue(f, "Tj"))
                ' Clicks on 14−i and, from round 1, on 14+i are refused: the first is outside the
                ' player's rows or is in the middle row, and the second is a square already
                ' filled. Tj stays the same and the piece stays in hand.
                ClickSquare(f, 14 - i)
                If i > 0 Then ClickSquare(f, 14 + i)
                Assert.Equal(tj, GetValue(f, "Tj"))
                Assert.NotNull(hand.Image)
                ClickSquare(f, 15 + i)
                Assert.Null(hand.Image)
                ' Rack picture i should hold the crown 8 when i is 0, otherwise (i+2)\3: kind 1
                ' for i 1–3, kind 2 for 4–6 and kind 3 for 7–9.
                Assert.Equal(If(i = 0, 8, (i + 2) \ 3), kind(15 + i))
                ' Tj rises by 3 after even rounds and by 1 after odd ones. Five rounds of each
                ' give 5×3 + 5×1 = 20, the total checked after the loop.
                Assert.Equal(If(i Mod 2 = 0, tj + 3, tj + 1), GetValue(f, "Tj"))
            Next
            Assert.Equal(20, GetValue(f, "Tj"))
            Assert.Equal(planned, kind.Take(10).ToArray())
            Assert.All(Enumerable.Range(0, 10), Sub(i) Assert.Null(Picture(f, "PicB" & i).Image))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PlayerMoveStepsTakesAndJumpsOnlyWhereTheRulesAllow()
        Dim f = NewForm()
        Try
            ' A rack click before the start, with nothing in hand, must not turn board clicks into
            ' placing.
            CallMethod(f, "PicA0_Click", GetValue(f, "PicA0"), EventArgs.Empty)
            StartGame(f)
            ' Player: 1 on 22 and crown 8 on 20. Computer: crown 18 on 12, 11 on 16, 23 and 24, 13
            ' on 18, and 12 on 13 and 19.
            SetBoard(f, 22, 1, 20, 8, 12, 18, 16, 11, 18, 13, 13, 12, 19, 12, 23, 11, 24, 11)
            Dim kind As Integer() = GetValue(f, "KindA")
            ' Picking: an empty square and a computer's piece are refused, the player's own is taken.
            Clicks(f, 0, 10, 16)
            Clicks(f, 1, 22)
            ' Stepping: a square that is not a neighbour and an occupied neighbour are refused.
            Clicks(f, 1, 10, 23)
            ' Square 17 is an empty neighbour of 22, so the 1 steps there and square 22 is
            ' emptied.
            Clicks(f, 2, 17)
            Assert.Equal(1, kind(17))
            Assert.Equal(0, kind(22))
            ' Taking: 1 cannot take 11, nor 13 on 18 with no empty square beside it; the crown on 12 it can.
            Clicks(f, 2, 16, 18)
            Clicks(f, 3, 12)
            ' Jumping: not back to 17, where the piece came from, nor onto an occupied square.
            Clicks(f, 3, 17, 13)
            ' Landing on 7 after taking the crown ends the game as the player's win: Awin becomes
            ' 1, the win message is shown, and the first bout scores 1.
            Clicks(f, 4, 7)
            Assert.Equal(1, kind(7))
            Assert.Equal(0, kind(12))
            Assert.Equal(1, GetValue(f, "Awin"))
            Assert.Equal("あなたの勝ちです", CType(GetValue(f, "RichTextBox1"), RichTextBox).Text)
            Assert.Equal(1, CType(GetValue(f, "Sc"), Integer())(0))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LaterCapturesAndJumpsRefuseAFarSquare()
        Dim f = NewForm()
        Try
            StartGame(f)
            SetBoard(f, 0, 1, 20, 8, 4, 18, 9, 13)
            ' PA and pt9–pt12 are set directly so that the move starts part-way through, at each
            ' of the later stages st 10 to 13.
            SetValue(f, "PA", 1)
            For Each square In {"pt9", "pt10", "pt11", "pt12"}
                SetValue(f, square, 0)
            Next
            For st = 10 To 13
                SetValue(f, "st", st)
                ' At every one of these stages a click on 24 must leave st where it was.
                Clicks(f, st, 24)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FixEndsTheGameByFreezeOrDraw()
        Dim f = NewForm()
        Try
            StartGame(f)
            ' Player: crown on 24 and 1 on 20. Computer: crown on 0 and 12 on 1. The 1 then steps
            ' from 20 to 15.
            SetBoard(f, 24, 8, 20, 1, 0, 18, 1, 12)
            ClickSquare(f, 20)
            ClickSquare(f, 15)
            MouseDown(f, "BtnFix1_MouseDown", GetValue(f, "BtnFix1"))
            Assert.Equal(0, GetValue(f, "Bwin"))
            ' The first Fix does not end the game. The second ends it as the player's loss for
            ' having no move: Bwin becomes 1 and the first bout scores 2.
            MouseDown(f, "BtnFix1_MouseDown", GetValue(f, "BtnFix1"))
            Assert.Equal(1, GetValue(f, "Bwin"))
            Assert.Equal("身動きできませんあなたの負けです", CType(GetValue(f, "RichTextBox1"), RichTextBox).Text)
            Assert.Equal(2, CType(GetValue(f, "Sc"), Integer())(0))
        Finally
            f.Close()
        End Try

        f = NewForm()
        Try
            StartGame(f)
            SetBoard(f, 24, 8, 20, 1, 0, 18, 1, 12)
            ' Five turns of each side without a capture already counted.
            For i = 2 To 6
                SetValue(f, "sa" & i, 50)
                SetValue(f, "sb" & i, 50)
            Next
            ' With sa2–sa6 and sb2–sb6 already at 50, the same step and Fix now end in a draw:
            ' Cdrw becomes 1 and Bwin stays 0.
            ClickSquare(f, 20)
            ClickSquare(f, 15)
            MouseDown(f, "BtnFix1_MouseDown", GetValue(f, "BtnFix1"))
            Assert.Equal(1, GetValue(f, "Cdrw"))
            Assert.Equal(0, GetValue(f, "Bwin"))
            Assert.Contains("引き分けです", CType(GetValue(f, "RichTextBox1"), RichTextBox).Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScoreboardRanksFifteenBoutsAndScoreClearEmptiesIt()
        Dim f = NewForm()
        Try
            Dim rank As RichTextBox = GetValue(f, "RichTextBox2")
            SetValue(f, "Level", 2)
            ' Each make_white call records a won bout. Fifteen of them fill the row, so WLpboxA15
            ' takes WCbox's image and the rank box appears.
            For i = 1 To 15
                CallMethod(f, "make_white")
            Next
            Assert.Same(Picture(f, "WCbox").Image, Picture(f, "WLpboxA15").Image)
            Assert.True(rank.Visible)
            Assert.Contains("15勝0敗", rank.Text)
            Assert.Contains("大関級", rank.Text)

            ' Sets the language, level and a win/loss split that sums to fifteen, reruns
            ' final_comments and returns the rank text.
            Dim comments = Function(lang As Integer, level As Integer, wins As Integer) As String
                               SetValue(f, "lang", lang)
                               SetValue(f, "Level", level)
                               SetValue(f, "Shiro", wins)
                               SetValue(f, "Kuro", 15 - wins)
                               CallMethod(f, "final_comments")
                               Return rank.Text
                           End Function
            ' Nine wins earn a lower comment at level 1 than at level 3, and zero wins earn the
            ' lowest comment.
            Assert.EndsWith("前頭四枚目級の実力です。", comments(1, 1, 9))
            Assert.EndsWith("前頭筆頭級の実力です。", comments(1, 3, 9))
            Assert.EndsWith("序二段の実力です。", comments(1, 1, 0))
            Assert.Contains("9wins", comments(2, 2, 9))
            Assert.EndsWith("/Rank No. 2 in the finalist ", rank.Text)
            Assert.EndsWith("'JYUURYOU'/Preliminary class  ", comments(2, 2, 0))
            ' Sixteen bouts give no new comment.
            SetValue(f, "Kuro", 1)
            CallMethod(f, "final_comments")
            Assert.EndsWith("'JYUURYOU'/Preliminary class  ", rank.Text)

            ' Only level 3 with 14 or 15 wins switches to the alternate pieces; under 12 wins switches back.
            comments(1, 2, 15)
            Assert.Equal(0, GetValue(f, "Koma"))
            comments(2, 3, 14)
            Assert.Equal(1, GetValue(f, "Koma"))
            comments(1, 3, 12)
            Assert.Equal(1, GetValue(f, "Koma"))
            comments(1, 3, 11)
            Assert.Equal(0, GetValue(f, "Koma"))

            ' BtnFix2 clears the record: it hides the rank box, zeroes the win and loss counts,
            ' and empties every bout score and both picture rows.
            MouseDown(f, "BtnFix2_MouseDown", GetValue(f, "BtnFix2"))
            Assert.False(rank.Visible)
            Assert.Equal(0, GetValue(f, "Shiro"))
            Assert.Equal(0, GetValue(f, "Kuro"))
            Assert.All(CType(GetValue(f, "Sc"), Integer()), Sub(s) Assert.Equal(0, s))
            For i = 1 To 15
                Assert.Null(Picture(f, "WLpboxA" & i).Image)
                Assert.Null(Picture(f, "WLpboxB" & i).Image)
            Next
        Finally
            f.Close()
        End Try
    End Sub
End Class
