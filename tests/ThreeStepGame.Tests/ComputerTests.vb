Public Class ComputerTests
    Private Shared Function Neighbours(f As Object, square As Integer) As Integer()
        Dim table As Integer(,) = GetValue(f, "intNextpoint")
        Return Enumerable.Range(2, table(square, 1)).Select(Function(c) table(square, c)).ToArray()
    End Function

    ''' <summary>
    ''' Checks that the computer's plan in Tej was a legal move from the board before: a step to an
    ''' empty neighbour, then pairs of a capture of a neighbouring player's piece and a jump to an
    ''' empty neighbour of it, and that the board after shows just that.
    ''' </summary>
    Private Shared Sub AssertLegalComputerMove(f As Object, before As Integer())
        Dim tej As Integer() = GetValue(f, "Tej")
        Dim plan = tej.TakeWhile(Function(s) s < 50).ToArray()
        Dim board = CType(before.Clone(), Integer())
        Assert.True(plan.Length >= 2 And plan.Length Mod 2 = 0, String.Join(",", tej))
        Dim moving = board(plan(0))
        Assert.InRange(moving, 11, 18)
        board(plan(0)) = 0
        Dim captured = 0
        For k = 1 To plan.Length - 1
            Assert.Contains(plan(k), Neighbours(f, plan(k - 1)))
            If k Mod 2 = 0 Then
                Assert.InRange(board(plan(k)), 1, 8)
                board(plan(k)) = 0
                captured += 1
            Else
                Assert.Equal(0, board(plan(k)))
            End If
        Next
        board(plan(plan.Length - 1)) = moving
        Assert.Equal(board, CType(GetValue(f, "KindA"), Integer()))
        Dim tray = Enumerable.Range(0, 10).Count(Function(i) CType(GetValue(f, "PicB" & i), PictureBox).Image IsNot Nothing)
        Assert.Equal(captured, tray)
        Assert.Equal(1, GetValue(f, "Flag2"))
    End Sub

    ''' <summary>
    ''' The computer's pieces can take the player's 3 on square 7, after which its search scores
    ''' landing squares such as 6, beside the player's crown on 10 that has one empty neighbour: the
    ''' position that divided by zero in kougekido.
    ''' </summary>
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub ComputerAnswersWithALegalMoveAtEachLevel(level As Integer)
        Dim f = NewForm()
        Try
            StartGame(f)
            SetValue(f, "Level", level)
            SetBoard(f, 4, 18, 1, 11, 10, 8, 7, 3, 11, 1, 15, 2, 24, 1)
            ClickSquare(f, 24)
            ClickSquare(f, 23)
            Dim before = CType(CType(GetValue(f, "KindA"), Integer()).Clone(), Integer())
            Assert.Equal(1, before(23))
            MouseDown(f, "BtnFix1_MouseDown", GetValue(f, "BtnFix1"))
            AssertLegalComputerMove(f, before)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DangerPenaltyFallsFromLevelOneToThree()
        Dim f = NewForm()
        Try
            StartGame(f)
            ' The computer's 11 on 12 stands beside the player's 2 on 17, which beats it, with 16
            ' and 18 empty between them.
            SetBoard(f, 12, 11, 17, 2)
            Dim score = Function(level As Integer)
                            SetValue(f, "Level", level)
                            CallMethod(f, "kikendo", 12)
                            Return CInt(GetValue(f, "kikenscore"))
                        End Function
            Dim level1 = score(1), level2 = score(2), level3 = score(3)
            Assert.True(level2 < 0, level2.ToString())
            Assert.True(level1 < level3 And level3 < 0, level1 & " " & level3)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SatelliteHelpersWalkTheNeighbourList()
        Dim f = NewForm()
        Try
            StartGame(f)
            Dim around = Neighbours(f, 12)
            For Each square In around
                Assert.Equal(1, CallMethod(f, "Satellite_check", 12, square))
            Next
            Assert.Equal(50, CallMethod(f, "Satellite_check", 12, 0))
            CallMethod(f, "Satellite_table", 12)
            Assert.Equal(around, CType(GetValue(f, "satellite"), Integer()).Skip(2).Take(around.Length).ToArray())
        Finally
            f.Close()
        End Try
    End Sub
End Class
