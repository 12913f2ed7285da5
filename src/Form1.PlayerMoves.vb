' Runs the human player A's move sequence as a click-driven step machine. Each click on square n
' is checked against the step counter st: the first click picks a piece, the next moves it to an
' empty neighbour, and then clicks alternate between capturing an opposing piece and hopping onto
' an empty square. piece_check keeps the board in the KindA array and remembers the chosen kind in
' PA, the last captured kind in PB and the square reached at each step in pt0 to pt13; it calls
' intNextpoint to find neighbours and helpers such as catch_piece, jump and DrawBoard to show each
' move. After every hop, get_pieceB puts the captured piece's image into a tray, and A wins by
' taking kind 18 or when Kzennokori falls to 1. A rejected click leaves st unchanged, so the same
' step waits for another click.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Inside piece_check the parameter of the same name hides this field, so that method never
    ''' reads or writes it.
    ''' </summary>
    Dim n As Integer
    ''' <summary>
    ''' Step counter for piece_check. 0 waits for a piece to be picked and 1 waits for its first
    ''' move. Even values 2 to 12 wait for a capture and odd values 3 to 13 wait for a hop. Only an
    ''' accepted click advances it.
    ''' </summary>
    Dim st As Integer
    ''' <summary>
    ''' Kind of the A piece picked at step 0, always 1 to 8. It is written to every square the piece
    ''' lands on and decides which kinds it may capture.
    ''' </summary>
    Dim PA As Integer
    ''' <summary>
    ''' Kind of the most recently captured piece. It is read from KindA before that square is
    ''' overwritten with PA; get_pieceB uses it to choose a tray slot, and 18 means A has won.
    ''' </summary>
    Dim PB As Integer
    ''' <summary>
    ''' Checked against 1 after each hop, right after countzennokori(11) runs; a value of 1 counts
    ''' as a win for A.
    ''' </summary>
    Dim Kzennokori As Integer
    Dim Anokori As Integer
    Dim Bnokori As Integer
    Dim zennokorimae As Integer
    Dim zennokoriima As Integer
    ''' <summary>
    ''' A capture is accepted only while this is positive; piece_check refreshes it through
    ''' zero_check(n) on every click before any step is examined.
    ''' </summary>
    Dim zero As Integer
    ''' <summary>
    ''' pt0 to pt13 hold the square reached at each step: pt0 is the picked square and ptK is the
    ''' square after step K. Step K+1 tests neighbours of ptK, and a hop at step K+1 refuses
    ''' pt(K-1), the square the piece left just before its last capture.
    ''' </summary>
    Dim pt0 As Integer
    Dim pt1 As Integer
    Dim pt2 As Integer
    Dim pt3 As Integer
    Dim pt4 As Integer
    Dim pt5 As Integer
    Dim pt6 As Integer
    Dim pt7 As Integer
    Dim pt8 As Integer
    Dim pt9 As Integer
    Dim pt10 As Integer
    Dim pt11 As Integer
    Dim pt12 As Integer
    Dim pt13 As Integer
    Dim pjump1 As Integer
    ''' <summary>
    ''' While this or Awin is non-zero, piece_check skips its step logic and only runs its trailing
    ''' recount and dump.
    ''' </summary>
    Dim Bwin As Integer
    ''' <summary>
    ''' Set to 1 when a hop completes a win for A. The guard at the top of piece_check then blocks
    ''' any further moves.
    ''' </summary>
    Dim Awin As Integer
    Dim Cdrw As Integer
    Dim AB As Integer
    Dim bl2 As Integer
    Dim w As Integer
    Dim sa0 As Integer
    Dim sa1 As Integer
    Dim sa2 As Integer
    Dim sa3 As Integer
    Dim sa4 As Integer
    Dim sa5 As Integer
    Dim sa6 As Integer
    Dim sa7 As Integer
    Dim sb0 As Integer
    Dim sb1 As Integer
    Dim sb2 As Integer
    Dim sb3 As Integer
    Dim sb4 As Integer
    Dim sb5 As Integer
    Dim sb6 As Integer
    Dim sb7 As Integer
    Dim PTfirst As Integer
    Dim PTsecd As Integer
    Dim PTthrd As Integer


    ''' <summary>
    ''' Handles one click on square n and runs only the branch for the current st. Every step tests
    ''' whether n is a neighbour by multiplying (intNextpoint(origin, k) - n) for k = 2 to 9, with
    ''' ma covering 2 to 5 and mb covering 6 to 9. The product ma*mb is zero when n equals one of
    ''' those eight squares. Whatever happens in the step, the tail of the method always silences
    ''' MIDI, recounts, calls ChkResult and writes the board to TextBox1.
    ''' </summary>
    Private Sub piece_check(n As Integer)
        Dim ma, mb As Integer
        ' Moves are accepted only while neither side has won and Flag2 is 1.
        If Awin = 0 And Bwin = 0 And Flag2 = 1 Then
            'A先手
            ListBox1.Items.Add("st=")
            ListBox1.Items.Add(st)
            Awin = 0
            ' Refreshes zero before the capture steps test it.
            zero_check(n)
            Select Case st
                Case 0
                    'PAが駒触れるか
                    If KindA(n) > 0 And KindA(n) < 9 Then
                        select_Piece(n)
                        PA = KindA(n)
                        pt0 = n
                        st += 1
                    Else
                        st = st
                    End If
                    ' This sound plays whether or not the pick was accepted. Each sound in this
                    ' method is a pair of midi_on/midi_off calls, 50 ms each, with the two values
                    ' 12 apart.
                    If Checksound.Checked = True Then
                        midi_on(36)
                        sleep(50)
                        midi_off(36)
                        midi_on(12 * 4)
                        sleep(50)
                        midi_off(12 * 4)
                    End If

                    'A先手 Bの反応
                Case 1
                    ' The eight values intNextpoint(pt0, 2..9) are the squares next to the picked
                    ' piece. A factor becomes zero when n is one of them.
                    ma = (intNextpoint(pt0, 2) - n) * (intNextpoint(pt0, 3) - n) * (intNextpoint(pt0, 4) - n) * (intNextpoint(pt0, 5) - n)
                    mb = (intNextpoint(pt0, 6) - n) * (intNextpoint(pt0, 7) - n) * (intNextpoint(pt0, 8) - n) * (intNextpoint(pt0, 9) - n)
                    ' Positive products are capped at 100. Only whether ma*mb is zero matters in
                    ' the test that follows.
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Accepts an empty neighbour. When n is adjacent, ma*mb is 0, so the sum is 0
                    ' only when KindA(n) is also 0.
                    If ma * mb + KindA(n) = 0 Then
                        first_step(n)
                        pt1 = n
                        ' The piece's kind moves from pt0 to pt1 in KindA before the repaint, so
                        ' DrawBoard shows it on its new square.
                        KindA(pt1) = PA
                        KindA(pt0) = 0
                        st += 1
                        paint_white()
                        ' Square n's picture is reset to its background image between paint_white
                        ' and the redraw.
                        PBox(n).Image = PBg(n).Image
                        DrawBoard()

                    Else
                        st = st
                    End If
                    If Checksound.Checked = True Then
                        midi_on(12 * 3 + 2)
                        sleep(50)
                        midi_off(12 * 3 + 2)
                        midi_on(12 * 4 + 2)
                        sleep(50)
                        midi_off(12 * 4 + 2)
                    End If

                Case 2
                    'A先手 B反応 A2手目
                    ma = (intNextpoint(pt1, 2) - n) * (intNextpoint(pt1, 3) - n) * (intNextpoint(pt1, 4) - n) * (intNextpoint(pt1, 5) - n)
                    mb = (intNextpoint(pt1, 6) - n) * (intNextpoint(pt1, 7) - n) * (intNextpoint(pt1, 8) - n) * (intNextpoint(pt1, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Kinds 1 to 3 may take kind 18 or one particular B kind. (PA + 1) Mod 3 + 11
                    ' gives 13 for PA = 1, 11 for PA = 2 and 12 for PA = 3, so each of the three
                    ' beats a different B kind.
                    If PA > 0 And PA < 4 Then
                        If ma * mb = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            pt2 = n
                            ' PB is read before KindA(pt2) is overwritten with PA, so it keeps the
                            ' captured kind rather than A's own.
                            PB = KindA(n)
                            KindA(pt1) = 0 : KindA(pt2) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    ElseIf PA = 8 Then
                        If ma * mb = 0 And KindA(n) > 10 And zero > 0 Then
                            catch_piece(n)
                            pt2 = n
                            PB = KindA(n)
                            KindA(pt1) = 0 : KindA(pt2) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    Else
                        ' Kinds 4 to 7 have no capture branch, so for them st stays at 2.
                        st = st
                    End If
                    ' This sound plays on every click at this step, whether or not the capture was
                    ' accepted.
                    If Checksound.Checked = True Then
                        midi_on(12 * 3 + 4)
                        sleep(50)
                        midi_off(12 * 3 + 4)
                        midi_on(12 * 4 + 4)
                        sleep(50)
                        midi_off(12 * 4 + 4)
                    End If

                Case 3
                    'A先手 B反応 A2手目 B3手目
                    If n = pt1 Then Exit Select
                    ma = (intNextpoint(pt2, 2) - n) * (intNextpoint(pt2, 3) - n) * (intNextpoint(pt2, 4) - n) * (intNextpoint(pt2, 5) - n)
                    mb = (intNextpoint(pt2, 6) - n) * (intNextpoint(pt2, 7) - n) * (intNextpoint(pt2, 8) - n) * (intNextpoint(pt2, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' The hop must land on an empty square next to pt2, where the capture took
                    ' place.
                    If ma * mb = 0 And KindA(n) = 0 Then
                        jump(n)
                        pt3 = n
                        KindA(pt3) = PA
                        KindA(pt2) = 0
                        ' get_pieceB runs after KindA is updated and adds the image for the
                        ' captured kind PB to a tray slot.
                        get_pieceB()
                        paint_white()
                        PBox(n).Image = PBg(n).Image
                        DrawBoard()
                        ' Recounts before the win test, so Kzennokori reflects the board after
                        ' this capture.
                        countzennokori(11)
                        If Checksound.Checked = True Then
                            midi_on(12 * 4 + 5)
                            sleep(50)
                            midi_off(12 * 4 + 5)
                            midi_on(12 * 3 + 5)
                            sleep(50)
                            midi_off(12 * 3 + 5)
                        End If

                        ' A wins by having taken kind 18 or when Kzennokori is 1. The message text
                        ' depends on lang (1 gives Japanese, 2 gives English); any other value
                        ' leaves the text as it was.
                        If PB = 18 Or Kzennokori = 1 Then
                            Awin = 1
                            Select Case lang
                                Case 1
                                    RichTextBox1.Text = "あなたの勝ちです"
                                Case 2
                                    RichTextBox1.Text = " You won!"
                            End Select
                            RichTextBox1.Visible = True
                            make_white()
                            sleep(800)
                        End If
                        ' st advances even after a win; Awin = 1 then stops further moves through
                        ' the guard at the top.
                        st += 1
                    Else
                        st = st
                    End If

                Case 4
                    'A先手 B反応 A2手目 B3手目 A4手目
                    ma = (intNextpoint(pt3, 2) - n) * (intNextpoint(pt3, 3) - n) * (intNextpoint(pt3, 4) - n) * (intNextpoint(pt3, 5) - n)
                    mb = (intNextpoint(pt3, 6) - n) * (intNextpoint(pt3, 7) - n) * (intNextpoint(pt3, 8) - n) * (intNextpoint(pt3, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Kinds 1 to 3 use the same cyclic rule as step 2; for example, PA = 2 may
                    ' take kind 11 or 18 here.
                    If PA = 1 Or PA = 2 Or PA = 3 Then
                        If ma * mb = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            KindA(pt3) = 0
                            pt4 = n
                            PB = KindA(n)
                            KindA(pt4) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    ElseIf PA = 8 Then
                        ' Kind 8 may still take any kind above 10 at this step.
                        If ma * mb = 0 And KindA(n) > 10 And zero > 0 Then
                            catch_piece(n)
                            KindA(pt3) = 0
                            pt4 = n
                            PB = KindA(n)
                            KindA(pt4) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    Else
                        st = st
                    End If
                    If Checksound.Checked = True Then
                        midi_on(12 * 3 + 4)
                        sleep(50)
                        midi_off(12 * 3 + 4)
                        midi_on(12 * 4 + 4)
                        sleep(50)
                        midi_off(12 * 4 + 4)
                    End If

                Case 5
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目
                    If n = pt3 Then Exit Select
                    ma = (intNextpoint(pt4, 2) - n) * (intNextpoint(pt4, 3) - n) * (intNextpoint(pt4, 4) - n) * (intNextpoint(pt4, 5) - n)
                    mb = (intNextpoint(pt4, 6) - n) * (intNextpoint(pt4, 7) - n) * (intNextpoint(pt4, 8) - n) * (intNextpoint(pt4, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Same hop rule as step 3: the target must be an empty neighbour of pt4 and
                    ' must not be pt3.
                    If ma * mb = 0 And (n - pt3) ^ 2 > 0 And KindA(n) = 0 Then
                        jump(n)
                        pt5 = n
                        KindA(pt5) = PA
                        KindA(pt4) = 0
                        get_pieceB()
                        paint_white()
                        PBox(n).Image = PBg(n).Image
                        DrawBoard()
                        ' Recounts right after the redraw and before the win test, as in step 3.
                        countzennokori(11)
                        If Checksound.Checked = True Then
                            midi_on(12 * 4 + 2)
                            sleep(50)
                            midi_off(12 * 4 + 2)
                            midi_on(12 * 3 + 2)
                            sleep(50)
                            midi_off(12 * 3 + 2)
                        End If

                        ' Same win condition and message as step 3.
                        If PB = 18 Or Kzennokori = 1 Then
                            Awin = 1
                            Select Case lang
                                Case 1
                                    RichTextBox1.Text = "あなたの勝ちです"
                                Case 2
                                    RichTextBox1.Text = " You won!"
                            End Select
                            RichTextBox1.Visible = True
                            make_white()
                            sleep(800)
                        End If
                        st += 1
                    Else
                        st = st
                    End If

                Case 6
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目
                    ma = (intNextpoint(pt5, 2) - n) * (intNextpoint(pt5, 3) - n) * (intNextpoint(pt5, 4) - n) * (intNextpoint(pt5, 5) - n)
                    mb = (intNextpoint(pt5, 6) - n) * (intNextpoint(pt5, 7) - n) * (intNextpoint(pt5, 8) - n) * (intNextpoint(pt5, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    If PA = 1 Or PA = 2 Or PA = 3 Then
                        ' For PA = 3 this accepts kind 12 or 18 only.
                        If ma * mb = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            PB = KindA(n)
                            KindA(pt5) = 0
                            pt6 = n
                            KindA(pt6) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    ElseIf PA = 8 Then
                        ' From step 6 onward, kind 8 is limited to kinds 11, 12, 13 and 18 instead
                        ' of any kind above 10.
                        If ma * mb = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            KindA(pt5) = 0
                            pt6 = n
                            PB = KindA(n)
                            KindA(pt6) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    Else
                        st = st
                    End If
                    ' Plays on every click at this step, accepted or not.
                    If Checksound.Checked = True Then
                        midi_on(12 * 3)
                        sleep(50)
                        midi_off(12 * 3)
                        midi_on(12 * 4)
                        sleep(50)
                        midi_off(12 * 4)
                    End If

                Case 7
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目 B7手目
                    If n = pt5 Then Exit Select
                    ma = (intNextpoint(pt6, 2) - n) * (intNextpoint(pt6, 3) - n) * (intNextpoint(pt6, 4) - n) * (intNextpoint(pt6, 5) - n)
                    mb = (intNextpoint(pt6, 6) - n) * (intNextpoint(pt6, 7) - n) * (intNextpoint(pt6, 8) - n) * (intNextpoint(pt6, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Hop to an empty neighbour of pt6 other than pt5.
                    If ma * mb = 0 And (n - pt5) ^ 2 > 0 And KindA(n) = 0 Then
                        jump(n)
                        pt7 = n
                        KindA(pt7) = PA
                        KindA(pt6) = 0
                        get_pieceB()
                        paint_white()
                        PBox(n).Image = PBg(n).Image
                        DrawBoard()
                        If Checksound.Checked = True Then
                            midi_on(12 * 3 + 2)
                            sleep(50)
                            midi_off(12 * 3 + 2)
                            midi_on(12 * 4 + 2)
                            sleep(50)
                            midi_off(12 * 4 + 2)
                        End If
                        ' At this step the recount runs after the sound rather than before it; the
                        ' win test still sees the updated count.
                        countzennokori(11)
                        If PB = 18 Or Kzennokori = 1 Then
                            Awin = 1
                            Select Case lang
                                Case 1
                                    RichTextBox1.Text = "あなたの勝ちです"
                                Case 2
                                    RichTextBox1.Text = " You won!"
                            End Select
                            RichTextBox1.Visible = True
                            make_white()
                            sleep(800)

                        End If
                        st += 1
                    Else
                        st = st
                    End If

                Case 8
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目 B7手目 A8手目
                    ma = (intNextpoint(pt7, 2) - n) * (intNextpoint(pt7, 3) - n) * (intNextpoint(pt7, 4) - n) * (intNextpoint(pt7, 5) - n)
                    mb = (intNextpoint(pt7, 6) - n) * (intNextpoint(pt7, 7) - n) * (intNextpoint(pt7, 8) - n) * (intNextpoint(pt7, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    If PA = 1 Or PA = 2 Or PA = 3 Then

                        If ma * mb = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            PB = KindA(n)
                            KindA(pt7) = 0
                            pt8 = n
                            KindA(pt8) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    ElseIf PA = 8 Then
                        ' Kind 8 is again limited to kinds 11, 12, 13 and 18.
                        If ma * mb = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            KindA(pt7) = 0
                            pt8 = n
                            PB = KindA(n)
                            KindA(pt8) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    Else
                        st = st
                    End If
                    If Checksound.Checked = True Then
                        midi_on(12 * 3 + 4)
                        sleep(50)
                        midi_off(12 * 3 + 4)
                        midi_on(12 * 4 + 4)
                        sleep(50)
                        midi_off(12 * 4 + 4)
                    End If

                Case 9
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目 B7手目 A8手目 B9手目
                    If n = pt7 Then Exit Select
                    ma = (intNextpoint(pt8, 2) - n) * (intNextpoint(pt8, 3) - n) * (intNextpoint(pt8, 4) - n) * (intNextpoint(pt8, 5) - n)
                    mb = (intNextpoint(pt8, 6) - n) * (intNextpoint(pt8, 7) - n) * (intNextpoint(pt8, 8) - n) * (intNextpoint(pt8, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Hop to an empty neighbour of pt8 other than pt7.
                    If ma * mb = 0 And (n - pt7) ^ 2 > 0 And KindA(n) = 0 Then
                        jump(n)
                        pt9 = n
                        KindA(pt9) = PA
                        KindA(pt8) = 0
                        get_pieceB()
                        paint_white()
                        PBox(n).Image = PBg(n).Image
                        DrawBoard()
                        If Checksound.Checked = True Then
                            midi_on(12 * 4 + 4)
                            sleep(50)
                            midi_off(12 * 4 + 4)
                            midi_on(12 * 3 + 4)
                            sleep(50)
                            midi_off(12 * 3 + 4)
                        End If
                        countzennokori(11)
                        ' Same win condition as the earlier hops; A's message appears and the
                        ' board is whitened.
                        If PB = 18 Or Kzennokori = 1 Then
                            Awin = 1
                            Select Case lang
                                Case 1
                                    RichTextBox1.Text = "あなたの勝ちです"
                                Case 2
                                    RichTextBox1.Text = " You won!"
                            End Select
                            RichTextBox1.Visible = True
                            make_white()
                            sleep(800)
                        End If
                        st += 1
                    Else
                        st = st
                    End If

                Case 10
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目 B7手目 A8手目 B9手目 A10手目
                    ma = (intNextpoint(pt9, 2) - n) * (intNextpoint(pt9, 3) - n) * (intNextpoint(pt9, 4) - n) * (intNextpoint(pt9, 5) - n)
                    mb = (intNextpoint(pt9, 6) - n) * (intNextpoint(pt9, 7) - n) * (intNextpoint(pt9, 8) - n) * (intNextpoint(pt9, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    If PA = 1 Or PA = 2 Or PA = 3 Then

                        If ma * mb = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            PB = KindA(n)
                            KindA(pt9) = 0
                            pt10 = n
                            KindA(pt10) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    ElseIf PA = 8 Then
                        ' Kind 8 may take kinds 11, 12, 13 or 18 only.
                        If ma * mb = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            KindA(pt9) = 0
                            pt10 = n
                            PB = KindA(n)
                            KindA(pt10) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    Else
                        st = st
                    End If
                    If Checksound.Checked = True Then
                        midi_on(12 * 3 + 4)
                        sleep(50)
                        midi_off(12 * 3 + 4)
                        midi_on(12 * 4 + 4)
                        sleep(50)
                        midi_off(12 * 4 + 4)
                    End If

                Case 11
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目 B7手目 A8手目 B9手目 A10手目 B11手目
                    If n = pt9 Then Exit Select
                    ma = (intNextpoint(pt10, 2) - n) * (intNextpoint(pt10, 3) - n) * (intNextpoint(pt10, 4) - n) * (intNextpoint(pt10, 5) - n)
                    mb = (intNextpoint(pt10, 6) - n) * (intNextpoint(pt10, 7) - n) * (intNextpoint(pt10, 8) - n) * (intNextpoint(pt10, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Hop to an empty neighbour of pt10 other than pt9.
                    If ma * mb = 0 And (n - pt9) ^ 2 > 0 And KindA(n) = 0 Then
                        jump(n)
                        pt11 = n
                        KindA(pt11) = PA
                        KindA(pt10) = 0
                        get_pieceB()
                        paint_white()
                        PBox(n).Image = PBg(n).Image
                        DrawBoard()
                        countzennokori(11)
                        If Checksound.Checked = True Then
                            midi_on(12 * 4 + 4)
                            sleep(50)
                            midi_off(12 * 4 + 4)
                            midi_on(12 * 3 + 4)
                            sleep(50)
                            midi_off(12 * 3 + 4)
                            ' This extra 700 ms pause happens only when sound is on. On this step
                            ' no pause follows the win message.
                            sleep(700)
                        End If
                        If PB = 18 Or Kzennokori = 1 Then
                            Awin = 1
                            Select Case lang
                                Case 1
                                    RichTextBox1.Text = "あなたの勝ちです"
                                Case 2
                                    RichTextBox1.Text = " You won!"
                            End Select
                            RichTextBox1.Visible = True
                            make_white()

                        End If
                        st += 1
                    Else
                        st = st
                    End If

                Case 12
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目 B7手目 A8手目 B9手目 A10手目 B11手目 A12手目
                    ma = (intNextpoint(pt11, 2) - n) * (intNextpoint(pt11, 3) - n) * (intNextpoint(pt11, 4) - n) * (intNextpoint(pt11, 5) - n)
                    mb = (intNextpoint(pt11, 6) - n) * (intNextpoint(pt11, 7) - n) * (intNextpoint(pt11, 8) - n) * (intNextpoint(pt11, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    If PA = 1 Or PA = 2 Or PA = 3 Then

                        If ma * mb = 0 And (KindA(n) = (PA + 1) Mod 3 + 11 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            PB = KindA(n)
                            KindA(pt11) = 0
                            pt12 = n
                            KindA(pt12) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    ElseIf PA = 8 Then
                        ' Kind 8 may take kinds 11, 12, 13 or 18 only.
                        If ma * mb = 0 And (KindA(n) = 11 Or KindA(n) = 12 Or KindA(n) = 13 Or KindA(n) = 18) And zero > 0 Then
                            catch_piece(n)
                            KindA(pt11) = 0
                            pt12 = n
                            PB = KindA(n)
                            KindA(pt12) = PA
                            st += 1
                        Else
                            st = st
                        End If
                    Else
                        st = st
                    End If
                    If Checksound.Checked = True Then
                        midi_on(12 * 3 + 4)
                        sleep(50)
                        midi_off(12 * 3 + 4)
                        midi_on(12 * 4 + 4)
                        sleep(50)
                        midi_off(12 * 4 + 4)
                    End If

                Case 13
                    'A先手 B反応 A2手目 B3手目 A4手目 B5手目 A6手目 B7手目 A8手目 B9手目 A10手目 B11手目 A12手目 B13手目
                    If n = pt11 Then Exit Select
                    ma = (intNextpoint(pt12, 2) - n) * (intNextpoint(pt12, 3) - n) * (intNextpoint(pt12, 4) - n) * (intNextpoint(pt12, 5) - n)
                    mb = (intNextpoint(pt12, 6) - n) * (intNextpoint(pt12, 7) - n) * (intNextpoint(pt12, 8) - n) * (intNextpoint(pt12, 9) - n)
                    If ma > 100 Then ma = 100
                    If mb > 100 Then mb = 100
                    ' Last hop: the target must be an empty neighbour of pt12 other than pt11.
                    If ma * mb = 0 And (n - pt11) ^ 2 > 0 And KindA(n) = 0 Then
                        jump(n)
                        pt13 = n
                        KindA(pt13) = PA
                        KindA(pt12) = 0
                        get_pieceB()
                        paint_white()
                        PBox(n).Image = PBg(n).Image
                        DrawBoard()
                        countzennokori(11)
                        If Checksound.Checked = True Then
                            midi_on(12 * 4 + 4)
                            sleep(50)
                            midi_off(12 * 4 + 4)
                            midi_on(12 * 3 + 4)
                            sleep(50)
                            midi_off(12 * 3 + 4)
                            sleep(700)
                        End If
                        ' Unlike the earlier hops, this one advances st only when A has not won.
                        If PB = 18 Or Kzennokori = 1 Then
                            Awin = 1
                            Select Case lang
                                Case 1
                                    RichTextBox1.Text = "あなたの勝ちです"
                                Case 2
                                    RichTextBox1.Text = " You won!"
                            End Select
                            RichTextBox1.Visible = True
                            make_white()
                            sleep(800)
                        Else
                            ' st becomes 14, which matches no Case, so later clicks no longer
                            ' change the board through this method.
                            st += 1
                        End If

                    Else
                        st = st
                    End If

            End Select
        End If
        ' Runs on every call, even when the guard or the step rejected the click.
        midi_off(0)
        ' Recounts and checks the result after every click, so ChkResult sees the current board.
        countzennokori(11)
        ChkResult()


        ' Writes a label followed by all 25 KindA entries, indices 0 to 24, as one comma-separated
        ' line, giving a snapshot of the board after each click.
        TextBox1.Text = "駒先手," & KindA(0) & "," & KindA(1) & "," & KindA(2) & "," & KindA(3) & "," & KindA(4) & "," & KindA(5) & "," & KindA(6) & "," & KindA(7) & "," & KindA(8) & "," & KindA(9) & "," & KindA(10) & "," & KindA(11) & "," & KindA(12) & "," & KindA(13) & "," & KindA(14) & "," & KindA(15) & "," & KindA(16) & "," & KindA(17) & "," & KindA(18) & "," & KindA(19) & "," & KindA(20) & "," & KindA(21) & "," & KindA(22) & "," & KindA(23) & "," & KindA(24)

    End Sub

    ''' <summary>
    ''' Shows the last captured kind PB in the first free tray slot. Kinds 1, 2 and 3 fill PicB1 to
    ''' 3, PicB4 to 6 and PicB7 to 9; kinds 11, 12 and 13 fill PicA1 to 3, PicA4 to 6 and PicA7 to
    ''' 9. Kinds 8 and 18 go to PicB0 and PicA0. When all three slots for a kind are already filled,
    ''' nothing is shown, and kinds outside these eight are ignored.
    ''' </summary>
    Private Sub get_pieceB()
        ' Koma = 1 takes images from the PictAA/PictBB set, and any other value takes them from
        ' PictA/PictB; the slot layout is the same for both.
        If Koma = 1 Then
            Select Case PB
                Case 1
                    ' Slots fill in order, so when PicB1 already holds an image the next kind-1
                    ' capture goes to PicB2.
                    If PicB1.Image Is Nothing Then
                        PicB1.Image = PictAA1.Image
                    ElseIf PicB2.Image Is Nothing Then
                        PicB2.Image = PictAA1.Image
                    ElseIf PicB3.Image Is Nothing Then
                        PicB3.Image = PictAA1.Image
                    End If
                Case 2
                    If PicB4.Image Is Nothing Then
                        PicB4.Image = PictAA4.Image
                    ElseIf PicB5.Image Is Nothing Then
                        PicB5.Image = PictAA4.Image
                    ElseIf PicB6.Image Is Nothing Then
                        PicB6.Image = PictAA4.Image
                    End If
                Case 3
                    If PicB7.Image Is Nothing Then
                        PicB7.Image = PictAA7.Image
                    ElseIf PicB8.Image Is Nothing Then
                        PicB8.Image = PictAA7.Image
                    ElseIf PicB9.Image Is Nothing Then
                        PicB9.Image = PictAA7.Image
                    End If
                Case 8
                    ' Kind 8 has only one slot, so it is overwritten rather than searched.
                    PicB0.Image = PictAA10.Image
                Case 11
                    ' B kinds show up in the PicA slots, so this is where A's captures from
                    ' piece_check appear.
                    If PicA1.Image Is Nothing Then
                        PicA1.Image = PictBB1.Image
                    ElseIf PicA2.Image Is Nothing Then
                        PicA2.Image = PictBB1.Image
                    ElseIf PicA3.Image Is Nothing Then
                        PicA3.Image = PictBB1.Image
                    End If
                Case 12
                    If PicA4.Image Is Nothing Then
                        PicA4.Image = PictBB4.Image
                    ElseIf PicA5.Image Is Nothing Then
                        PicA5.Image = PictBB4.Image
                    ElseIf PicA6.Image Is Nothing Then
                        PicA6.Image = PictBB4.Image
                    End If
                Case 13
                    If PicA7.Image Is Nothing Then
                        PicA7.Image = PictBB7.Image
                    ElseIf PicA8.Image Is Nothing Then
                        PicA8.Image = PictBB7.Image
                    ElseIf PicA9.Image Is Nothing Then
                        PicA9.Image = PictBB7.Image
                    End If
                Case 18
                    ' Kind 18 also has a single slot, filled when the capture that wins the game
                    ' for A is shown.
                    PicA0.Image = PictBB10.Image
            End Select
        Else
            ' Same slot mapping as above, using the PictA/PictB images.
            Select Case PB
                Case 1
                    If PicB1.Image Is Nothing Then
                        PicB1.Image = PictA1.Image
                    ElseIf PicB2.Image Is Nothing Then
                        PicB2.Image = PictA1.Image
                    ElseIf PicB3.Image Is Nothing Then
                        PicB3.Image = PictA1.Image
                    End If
                Case 2
                    If PicB4.Image Is Nothing Then
                        PicB4.Image = PictA4.Image
                    ElseIf PicB5.Image Is Nothing Then
                        PicB5.Image = PictA4.Image
                    ElseIf PicB6.Image Is Nothing Then
                        PicB6.Image = PictA4.Image
                    End If
                Case 3
                    If PicB7.Image Is Nothing Then
                        PicB7.Image = PictA7.Image
                    ElseIf PicB8.Image Is Nothing Then
                        PicB8.Image = PictA7.Image
                    ElseIf PicB9.Image Is Nothing Then
                        PicB9.Image = PictA7.Image
                    End If
                Case 8
                    PicB0.Image = PictA10.Image
                Case 11
                    If PicA1.Image Is Nothing Then
                        PicA1.Image = PictB1.Image
                    ElseIf PicA2.Image Is Nothing Then
                        PicA2.Image = PictB1.Image
                    ElseIf PicA3.Image Is Nothing Then
                        PicA3.Image = PictB1.Image
                    End If
                Case 12
                    If PicA4.Image Is Nothing Then
                        PicA4.Image = PictB4.Image
                    ElseIf PicA5.Image Is Nothing Then
                        PicA5.Image = PictB4.Image
                    ElseIf PicA6.Image Is Nothing Then
                        PicA6.Image = PictB4.Image
                    End If
                Case 13
                    If PicA7.Image Is Nothing Then
                        PicA7.Image = PictB7.Image
                    ElseIf PicA8.Image Is Nothing Then
                        PicA8.Image = PictB7.Image
                    ElseIf PicA9.Image Is Nothing Then
                        PicA9.Image = PictB7.Image
                    End If
                Case 18
                    ' With only one slot, a repeated kind-18 capture just replaces the same image.
                    PicA0.Image = PictB10.Image
            End Select

        End If


    End Sub


End Class
