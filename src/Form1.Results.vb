' Records the outcome of each of fifteen bouts on a results strip. Once fifteen outcomes are
' counted, it writes a score and a rank message into RichTextBox2, in the language chosen by lang,
' with the rank picked from the win count Shiro and the Level setting. make_white and make_black
' share the counters Shiro and Kuro, the Sc array and the WLpbox slot pairs, and each ends by
' calling final_comments, which does nothing until Shiro plus Kuro equals 15. final_comments can
' also set Koma, which select_Piece and select_PieceB read to choose between two image sets when
' they paint a selected piece. Those two routines and first_step record the chosen square in Tou
' and work on the parallel arrays KindA, PBox and PBg, all indexed by square.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts a bout for Shiro and fills the first empty slot pair of the strip, checked in order
    ''' from 1 to 15. WCbox's image goes in the A box and BCbox's image in the B box, and Sc at that
    ''' index is marked 1. The slot chosen is whichever A box is still empty, so after three filled
    ''' slots the next call fills slot 4 and sets Sc(3). If all fifteen A boxes already hold images,
    ''' no slot changes but Shiro still grows.
    ''' </summary>
    Private Sub make_white()

        ' Counting comes before the slot search, so final_comments, called at the end, already
        ' sees this bout in Shiro + Kuro.
        Shiro = Shiro + 1
        ' Only the A box of each pair is tested; its B box is filled in the same branch, so the
        ' two stay in step. Sc is zero-based, one below the slot number.
        If WLpboxA1.Image Is Nothing Then
            WLpboxA1.Image = WCbox.Image
            WLpboxB1.Image = BCbox.Image
            Sc(0) = 1
        ElseIf WLpboxA2.Image Is Nothing Then
            WLpboxA2.Image = WCbox.Image
            WLpboxB2.Image = BCbox.Image
            Sc(1) = 1
        ElseIf WLpboxA3.Image Is Nothing Then
            WLpboxA3.Image = WCbox.Image
            WLpboxB3.Image = BCbox.Image
            Sc(2) = 1
        ElseIf WLpboxA4.Image Is Nothing Then
            WLpboxA4.Image = WCbox.Image
            WLpboxB4.Image = BCbox.Image
            Sc(3) = 1
        ElseIf wlpboxA5.Image Is Nothing Then
            wlpboxA5.Image = WCbox.Image
            WLpboxB5.Image = BCbox.Image
            Sc(4) = 1
        ElseIf WLpboxA6.Image Is Nothing Then
            WLpboxA6.Image = WCbox.Image
            WLpboxB6.Image = BCbox.Image
            Sc(5) = 1
        ElseIf WLpboxA7.Image Is Nothing Then
            WLpboxA7.Image = WCbox.Image
            WLpboxB7.Image = BCbox.Image
            Sc(6) = 1
        ElseIf WLpboxA8.Image Is Nothing Then
            WLpboxA8.Image = WCbox.Image
            WLpboxB8.Image = BCbox.Image
            Sc(7) = 1
        ElseIf WLpboxA9.Image Is Nothing Then
            WLpboxA9.Image = WCbox.Image
            WLpboxB9.Image = BCbox.Image
            Sc(8) = 1
        ElseIf WLpboxA10.Image Is Nothing Then
            WLpboxA10.Image = WCbox.Image
            WLpboxB10.Image = BCbox.Image
            Sc(9) = 1
        ElseIf WLpboxA11.Image Is Nothing Then
            WLpboxA11.Image = WCbox.Image
            WLpboxB11.Image = BCbox.Image
            Sc(10) = 1
        ElseIf WLpboxA12.Image Is Nothing Then
            WLpboxA12.Image = WCbox.Image
            WLpboxB12.Image = BCbox.Image
            Sc(11) = 1
        ElseIf WLpboxA13.Image Is Nothing Then
            WLpboxA13.Image = WCbox.Image
            WLpboxB13.Image = BCbox.Image
            Sc(12) = 1
        ElseIf WLpboxA14.Image Is Nothing Then
            WLpboxA14.Image = WCbox.Image
            WLpboxB14.Image = BCbox.Image
            Sc(13) = 1
        ElseIf WLpboxA15.Image Is Nothing Then
            WLpboxA15.Image = WCbox.Image
            WLpboxB15.Image = BCbox.Image
            Sc(14) = 1
        End If

        ' Called after every bout; final_comments itself decides whether the series is complete.
        final_comments()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Mirror of make_white for a bout counted in Kuro. The images are swapped, with BCbox above
    ''' and WCbox below, and Sc gets 2 instead of 1. Sc therefore tells the two outcomes apart by
    ''' index, for example Sc(0) = 2 when the first bout went to Kuro.
    ''' </summary>
    Private Sub make_black()
        Kuro = Kuro + 1
        If WLpboxA1.Image Is Nothing Then
            WLpboxA1.Image = BCbox.Image
            WLpboxB1.Image = WCbox.Image
            Sc(0) = 2
        ElseIf WLpboxA2.Image Is Nothing Then
            WLpboxA2.Image = BCbox.Image
            WLpboxB2.Image = WCbox.Image
            Sc(1) = 2
        ElseIf WLpboxA3.Image Is Nothing Then
            WLpboxA3.Image = BCbox.Image
            WLpboxB3.Image = WCbox.Image
            Sc(2) = 2
        ElseIf WLpboxA4.Image Is Nothing Then
            WLpboxA4.Image = BCbox.Image
            WLpboxB4.Image = WCbox.Image
            Sc(3) = 2
        ElseIf wlpboxA5.Image Is Nothing Then
            wlpboxA5.Image = BCbox.Image
            WLpboxB5.Image = WCbox.Image
            Sc(4) = 2
        ElseIf WLpboxA6.Image Is Nothing Then
            WLpboxA6.Image = BCbox.Image
            WLpboxB6.Image = WCbox.Image
            Sc(5) = 2
        ElseIf WLpboxA7.Image Is Nothing Then
            WLpboxA7.Image = BCbox.Image
            WLpboxB7.Image = WCbox.Image
            Sc(6) = 2
        ElseIf WLpboxA8.Image Is Nothing Then
            WLpboxA8.Image = BCbox.Image
            WLpboxB8.Image = WCbox.Image
            Sc(7) = 2
        ElseIf WLpboxA9.Image Is Nothing Then
            WLpboxA9.Image = BCbox.Image
            WLpboxB9.Image = WCbox.Image
            Sc(8) = 2
        ElseIf WLpboxA10.Image Is Nothing Then
            WLpboxA10.Image = BCbox.Image
            WLpboxB10.Image = WCbox.Image
            Sc(9) = 2
        ElseIf WLpboxA11.Image Is Nothing Then
            WLpboxA11.Image = BCbox.Image
            WLpboxB11.Image = WCbox.Image
            Sc(10) = 2
        ElseIf WLpboxA12.Image Is Nothing Then
            WLpboxA12.Image = BCbox.Image
            WLpboxB12.Image = WCbox.Image
            Sc(11) = 2
        ElseIf WLpboxA13.Image Is Nothing Then
            WLpboxA13.Image = BCbox.Image
            WLpboxB13.Image = WCbox.Image
            Sc(12) = 2
        ElseIf WLpboxA14.Image Is Nothing Then
            WLpboxA14.Image = BCbox.Image
            WLpboxB14.Image = WCbox.Image
            Sc(13) = 2
        ElseIf WLpboxA15.Image Is Nothing Then
            WLpboxA15.Image = BCbox.Image
            WLpboxB15.Image = WCbox.Image
            Sc(14) = 2
        End If
        ' Only this routine calls sleep, with 2000, before the summary; make_white goes straight
        ' to final_comments.
        sleep(2000)
        final_comments()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Builds the end-of-series message. The text is first replaced with the score line, then one
    ''' rank line is appended, picked first by Shiro (0 to 15) and then by Level (1 to 3); a higher
    ''' Level gives a better rank for the same wins. For example, Shiro 10, Kuro 5, Level 2 and lang
    ''' 2 give the English score line followed by the 'Highest MAEGASHIRA' line.
    ''' </summary>
    Private Sub final_comments()

        ' The test is equality, and each call to make_white or make_black raises the sum by one,
        ' so the summary is written on the call that brings the total to fifteen. Later calls,
        ' with 16 or more, write nothing.
        If Shiro + Kuro = 15 Then

            ' lang 1 selects the Japanese messages and lang 2 the English ones. Any other value
            ' writes nothing, though the Koma reset after this block still runs.
            Select Case lang
                Case 1
                    ' Plain assignment rather than +=, so text from any earlier summary is cleared
                    ' before the rank line is appended. The score line gives Shiro as wins and
                    ' Kuro as losses.
                    RichTextBox2.Text = vbCrLf + " あなたの成績は" + CStr(Shiro) + "勝" + CStr(Kuro) + "敗です。"

                    ' One case for each possible win count from 15 down to 0, and inside each case
                    ' Level picks the rank. A Level outside 1 to 3 appends no rank line, but the
                    ' box is still made visible with the score alone.
                    Select Case Shiro

                        Case 15
                            ' At 15 wins the three Levels give 関脇, 大関 and 横綱 in turn; lower win
                            ' counts move down the same ladder.
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは関脇級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "強い!!あなたは大関級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "強い!!! あなたは横綱級の実力です。"
                                    ' Koma is set to 1 only here and in the 14-win case, both at
                                    ' Level 3. select_Piece and select_PieceB then paint with the
                                    ' PictAA and PictBB images instead of PictA and PictB.
                                    Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 14
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは張出関脇級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "強い!!あなたは張出大関級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "強い!!あなたは大関級の実力です。"
                                    Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 13
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは小結級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは関脇級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "強い!!あなたは張出大関級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        ' Worked case: with 12 wins, Level 1 appends 前頭筆頭, Level 2 appends 張出関脇
                        ' and Level 3 appends 関脇, so each Level step lifts the same score by one
                        ' rung.
                        Case 12
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭筆頭級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは張出関脇級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは関脇級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 11
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭二枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは小結級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは張出関脇級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        ' Rank lines for 10 wins and below are plain statements; only the top
                        ' counts add the 強い prefix.
                        Case 10
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭三枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭筆頭級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは小結級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 9
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭四枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭二枚目級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭筆頭級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 8
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭五枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭三枚目級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭二枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True
                        Case 7
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭六枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭四枚目級の実力です"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭三枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True

                        Case 6
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭七枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭五枚目級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭四枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True

                        Case 5
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭八枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭六枚目級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭五枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True

                        Case 4
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭九枚目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭七枚目級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭六枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True

                        Case 3
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭十枚目級の実力です。 "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭八枚目級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭七枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True

                        Case 2
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは十両級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭九枚目級の実力です。 "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭八枚目級の実力です。"
                            End Select
                            RichTextBox2.Visible = True

                        Case 1
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "あなたは三段目級の実力です。"
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭十枚目級の実力です。"
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "あなたは前頭九枚目級の実力です。 "
                            End Select
                            RichTextBox2.Visible = True

                        ' With no wins, the line is chosen by a second check of lang nested inside
                        ' this branch. Both of its cases carry the same text for each Level.
                        Case 0

                            Select Case lang
                                Case 1
                                    Select Case Level
                                        Case 1
                                            RichTextBox2.Text += vbCrLf + "あなたは序二段の実力です。"
                                        Case 2
                                            RichTextBox2.Text += vbCrLf + "あなたは十両級の実力です。"
                                        Case 3
                                            RichTextBox2.Text += vbCrLf + "あなたは前頭十枚目級の実力です。 "

                                    End Select

                                Case 2
                                    Select Case Level
                                        Case 1
                                            RichTextBox2.Text += vbCrLf + "あなたは序二段の実力です。"
                                        Case 2
                                            RichTextBox2.Text += vbCrLf + "あなたは十両級の実力です。"

                                        Case 3
                                            RichTextBox2.Text += vbCrLf + "あなたは前頭十枚目級の実力です。 "
                                    End Select

                            End Select

                            RichTextBox2.Visible = True


                    End Select

                ' English branch, with the same Shiro-by-Level table as the Japanese one but
                ' romanised rank names. The 15-win lines start with two line breaks, the others
                ' with one.
                Case 2

                    ' The loss count is placed on its own line, padded with spaces, below the win
                    ' count.
                    RichTextBox2.Text = vbCrLf + "Your Score is " + CStr(Shiro) + "wins" + vbCrLf + "　             " + CStr(Kuro) + " losses"

                    Select Case Shiro

                        Case 15
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + vbCrLf + "You are " + vbCrLf + "'SEKIWAKE'/Second Champion !!! "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + vbCrLf + "You are " + vbCrLf + "'OHZEKI'/Highest Champion !!! "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + vbCrLf + "You are  strong!. You are " + vbCrLf + "the 'YOKOZUNA'/Grand Champion !!! "
                                    ' Same Koma rule as the Japanese branch: only Level 3 with 15
                                    ' or 14 wins sets it.
                                    Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 14
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " '2nd SEKIWAKE'/4th Champion !!! "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'2nd OHZEKI'/2nd Champion !!! "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'OHZEKI'/Highest Champion !!! "
                                    Koma = 1
                            End Select
                            RichTextBox2.Visible = True
                        Case 13
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'KOMUSUBI'/5th Champion !!! "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'SEKIWAKE'/Second Champion !!! "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'2nd OHZEKI'/2nd Champion !!! "
                            End Select
                            RichTextBox2.Visible = True
                        Case 12
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'highest 'MAEGASHIRA'/Rank No. 1 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'2nd SEKIWAKE'/4th Champion !!! "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'SEKIWAKE'/3rd Champion !!! "
                            End Select
                            RichTextBox2.Visible = True
                        Case 11
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " ' MAEGASHIRA　2nd'/Rank No. 2 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'KOMUSUBI'/5th Champion !!! "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + " '2nd SEKIWAKE'/4th Champion !!! "
                            End Select
                            RichTextBox2.Visible = True
                        Case 10
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "' MAEGASHIRA　3rd'/Rank No. 3 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'Highest MAEGASHIRA'/Rank No. 1 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'KOMUSUBI'/5th Champion !!! "
                            End Select
                            RichTextBox2.Visible = True
                        Case 9
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　4th'/Rank No. 4 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " ' MAEGASHIRA　2nd'/Rank No. 2 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'Highest MAEGASHIRA'/Rank No. 1 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 8
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　5th'/Rank No. 5 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "' MAEGASHIRA　3rd'/Rank No. 3 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "' MAEGASHIRA　2nd'/Rank No. 2 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 7
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　6th'/Rank No. 6 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　4th'/Rank No. 4 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "' MAEGASHIRA　3rd'/Rank No. 3 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 6
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　7th'/Rank No.7 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　5th'/Rank No. 5 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　4th'/Rank No. 4 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 5
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　8th'/Rank No. 8 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　6th'/Rank No. 6 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　5th'/Rank No. 5 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 4
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　9th'/Rank No. 9 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　7th'/Rank No.7 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　6th'/Rank No. 6 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 3
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　10th'/Rank No. 10 in the finalist "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　8th'/Rank No. 8 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　7th'/Rank No.7 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        ' At 2 wins, Level 1 drops out of the MAEGASHIRA ranks to the JYUURYOU
                        ' line, while Levels 2 and 3 still give 9th and 8th.
                        Case 2
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'JYUURYOU'/Preliminary class  "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　9th'/Rank No. 9 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'MAEGASHIRA　8th'/Rank No. 8 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        Case 1
                            Select Case Level
                                Case 1
                                    RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'SANNDANNME'/Preliminary　Class  "
                                Case 2
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　10th'/Rank No. 10 in the finalist "
                                Case 3
                                    RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　9th'/Rank No. 9 in the finalist "
                            End Select
                            RichTextBox2.Visible = True
                        ' As in the Japanese branch, a nested check of lang picks the zero-win
                        ' line, and both of its cases hold the same text.
                        Case 0

                            Select Case lang
                                Case 1
                                    Select Case Level
                                        Case 1
                                            RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'JYONIDANN'/Beginners　Class "
                                        Case 2
                                            RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'JYUURYOU'/Preliminary class  "
                                        Case 3
                                            RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　10th'/Rank No. 10 in the finalist "

                                    End Select

                                Case 2
                                    Select Case Level
                                        Case 1
                                            RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'JYONIDANN'/Beginners　Class "
                                        Case 2
                                            RichTextBox2.Text += vbCrLf + "You are" + vbCrLf + " 'JYUURYOU'/Preliminary class  "

                                        Case 3
                                            RichTextBox2.Text += vbCrLf + "You are " + vbCrLf + "'MAEGASHIRA　10th'/Rank No. 10 in the finalist "
                                    End Select

                            End Select

                            RichTextBox2.Visible = True

                    End Select
            End Select

            ' After a finished series, Koma becomes 0 below 12 wins and becomes 1 for 14 or 15
            ' wins at Level 3. Otherwise it keeps its earlier value, so a later series ending 13-2
            ' leaves the alternate piece images on if an earlier series turned them on. This sits
            ' inside the fifteen-bout check, so it never runs mid-series.
            If Shiro < 12 Then Koma = 0

        End If


        Exit Sub

    End Sub




    ''' <summary>
    ''' Highlights the upper-side piece at square n when KindA(n) holds a kind. It records n in
    ''' Tou(0), copies the kind into PA, resets the box to its background from PBg, then paints the
    ''' piece image over it. That image comes from the PictAA set when Koma is 1 and from the PictA
    ''' set otherwise, with kinds 1, 2, 3 and 8 each mapped to one image. A square with kind 0 or
    ''' less is left untouched, but st is reset to 0 either way.
    ''' </summary>
    Private Sub select_Piece(ByVal n As Integer)
        'up side 
        Dim pict_p2 As Bitmap
        ' Resets the Tou index so this selection is stored in Tou(0). select_PieceB and first_step
        ' write Tou(st) using whatever st holds at that time.
        st = 0
        If KindA(n) > 0 Then
            Tou(st) = n
            PA = KindA(n)
            ' The box's Image becomes the background alone, and Refresh repaints it immediately,
            ' so the overlay drawn next is not covered by a pending repaint.
            PBox(n).Image = PBg(n).Image
            PBox(n).Refresh()
            Dim gr As Graphics
            ' Drawing through CreateGraphics paints onto the screen only and is not stored in
            ' Image. A later repaint of the box shows only the background again, which is how a
            ' highlight disappears.
            gr = PBox(n).CreateGraphics()
            If Koma = 1 Then
                Select Case KindA(n)
                    Case 1
                        ' New Bitmap makes a separate copy, so MakeTransparent changes the copy
                        ' and not the image held by the source picture box.
                        pict_p2 = New Bitmap(PictAA1.Image)
                    Case 2
                        pict_p2 = New Bitmap(PictAA4.Image)
                    Case 3
                        pict_p2 = New Bitmap(PictAA7.Image)
                    Case 8
                        pict_p2 = New Bitmap(PictAA10.Image)
                    Case 4, 5, 6, 7
                End Select
            Else
                Select Case KindA(n)
                    Case 1
                        pict_p2 = New Bitmap(PictA1.Image)
                    Case 2
                        pict_p2 = New Bitmap(PictA4.Image)
                    Case 3
                        pict_p2 = New Bitmap(PictA7.Image)
                    Case 8
                        pict_p2 = New Bitmap(PictA10.Image)
                End Select
            End If

            ' White pixels become transparent, so the PBg background shows around the piece's
            ' outline.
            pict_p2.MakeTransparent(Color.White)

            ' The image is stretched to the full width and height of the box, whatever the size of
            ' the source image.
            gr.DrawImage(pict_p2, 0, 0, PBox(n).Width, PBox(n).Height)
            gr.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Lower-side counterpart of select_Piece, for kinds 11, 12, 13 and 18, using PictBB images
    ''' when Koma is 1 and PictB images otherwise. Unlike select_Piece, it does not reset st, so the
    ''' square goes into Tou at the current st; with st at 0, this overwrites the square stored
    ''' there earlier.
    ''' </summary>
    Private Sub select_PieceB(ByVal n As Integer)
        'lower side
        Dim pict_p2 As Bitmap
        ' Kind 0 or less means there is no piece to select, so the box, Tou and PA stay unchanged.
        If KindA(n) > 0 Then
            Tou(st) = n
            PA = KindA(n)
            PBox(n).Image = PBg(n).Image
            PBox(n).Refresh()
            Dim gr As Graphics
            gr = PBox(n).CreateGraphics()
            If Koma = 1 Then
                Select Case KindA(n)
                    Case 11
                        pict_p2 = New Bitmap(PictBB1.Image)
                    Case 12
                        pict_p2 = New Bitmap(PictBB4.Image)
                    Case 13
                        pict_p2 = New Bitmap(PictBB7.Image)
                    Case 18
                        pict_p2 = New Bitmap(PictBB10.Image)
                    Case 14, 15, 16, 17
                End Select
                ' Here transparency is applied inside each Koma branch rather than once after
                ' both; the resulting image is the same.
                pict_p2.MakeTransparent(Color.White)

            Else
                Select Case KindA(n)
                    Case 11
                        pict_p2 = New Bitmap(PictB1.Image)
                    Case 12
                        pict_p2 = New Bitmap(PictB4.Image)
                    Case 13
                        pict_p2 = New Bitmap(PictB7.Image)
                    Case 18
                        pict_p2 = New Bitmap(PictB10.Image)
                End Select

                pict_p2.MakeTransparent(Color.White)

            End If


            gr.DrawImage(pict_p2, 0, 0, PBox(n).Width, PBox(n).Height)
            gr.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Stores n at Tou(st), restores the background of square n when it holds no piece, and then
    ''' clears the kind at whichever square Tou(0) names.
    ''' </summary>
    Private Sub first_step(ByVal n As Integer)
        Tou(st) = n
        ' This test runs before the clearing on the next line. If n is also Tou(0) and held a
        ' piece, its kind becomes 0, but its image is not restored here.
        If KindA(n) = 0 Then PBox(n).Image = PBg(n).Image

        ' Uses Tou(0), not n. After select_Piece(5) and then first_step(9) with st still 0, Tou(0)
        ' becomes 9 and KindA(9) is cleared. With st at 1, Tou(1) becomes 9 and KindA(5) is
        ' cleared instead.
        KindA(Tou(0)) = 0
    End Sub




End Class
