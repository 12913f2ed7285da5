' Plans and then plays the computer's whole turn on a 25-square board held in KindA, where 0 marks
' an empty square and 50 means "no square". go searches capture chains of up to six captures for
' every computer piece listed in PieceBbox, tries each player piece in PieceAbox as the next
' target, and also tries plain one-square steps. Each candidate path is built in Stp and scored,
' and the best one is copied into Tej with its score in maxscore. Every simulated move is undone
' after scoring. Once the search ends, KindA is restored from the KindC snapshot, and only then is
' Tej replayed on screen, one square at a time. The replay updates the win flags and the draw
' counter, so the search has to finish before any of the replay code runs.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Has two phases. The search phase is six nested copies of one pattern: test a capture with
	''' compBA and BattacA, apply it to the board, score each square the piece can land on, recurse
	''' into the next capture, then put the board back from the saved locals. The play phase walks
	''' Tej from index 0 to 13 and performs each non-50 entry. Even indices from 2 up are captures
	''' and odd indices from 3 up are jumps.
	''' </summary>
	Private Sub go()    'コンピュータの思考ルーチンスタート()

		' a, b, d, e, f and g each loop over the two landing candidates (index 0 and 1) held in
		' bk, bl, bm, bn, bo and bp, at capture depths one to six.
		Dim a As Integer
		Dim b As Integer
		Dim d As Integer
		Dim e As Integer
		Dim f As Integer
		Dim g As Integer
		' x, y and z, followed by aa, ab and ac, hold the capture score earned at depths one to
		' six. Each deeper score adds the shallower ones, so midscore at depth n sums the first n
		' of them.
		Dim x As Integer
		Dim y As Integer
		Dim z As Integer
		Dim aa As Integer
		Dim ab As Integer
		Dim ac As Integer
		Dim ad As Integer
		' am, an/af, ap/ag, aq/ah, ar/ak, s/al and ao/ae save the squares of the moving piece and
		' of the targeted player piece before each simulated capture. They are written back after
		' the candidate is scored, so every later candidate starts from the unchanged position.
		Dim ae As Integer
		Dim af As Integer
		Dim ag As Integer
		Dim ah As Integer
		Dim ak As Integer
		Dim al As Integer
		Dim am As Integer
		Dim an As Integer
		Dim ao As Integer
		Dim ap As Integer
		Dim aq As Integer
		Dim ar As Integer
		' os is the per-capture weight set by Level. If Level is not 1, 2 or 3, os stays 0 and
		' every capture scores nothing.
		Dim os As Integer
		Dim bb As Integer

		' Each two-element array holds, for one depth, up to two squares that can be used before
		' the capture (ptB1 and ptB2 after filtering). A value of 50 in a slot means that slot is
		' unusable.
		Dim bk(1) As Integer
		Dim bl(1) As Integer
		Dim bm(1) As Integer
		Dim bn(1) As Integer
		Dim bo(1) As Integer
		Dim bp(1) As Integer

		' Clearing the result flags here lets the play phase below tell whether this turn produced
		' a win. Cdrw is not cleared, so a draw found earlier still blocks every play step.
		winflg = 0
		Awin = 0
		Bwin = 0

		stpp = 0

		karimaxscore = 0

		' Example: Level 2 gives os = 40, so a depth-one capture with Knokori = 3 and Kzennokori =
		' 10 scores x = 40 × (8 − 3) × (20 − 10) = 2000.
		Select Case Level
			Case 1
				os = 50
			Case 2
				os = 40
			Case 3
				os = 30
		End Select

		Dim b1 As Integer
		'-------------------------------
		Dim s As Integer

		kougeki = 0

		' Starting maxscore at −30000 lets the first move that gets a score become the best one.
		' Any score that is not higher than the current best is never copied into Tej.
		domimaxscore = -30000
		maxscore = -30000

		' Tej holds the chosen path and Stp the path under test, and both use 50 for unused slots.
		' Index 0 is the starting square and even indices 2 to 12 are captured squares. Odd
		' indices are empty squares the piece passes through, and the last used odd index is where
		' it ends.
		For yi = 0 To 13
			Tej(yi) = 50
			Stp(yi) = 50
		Next yi

		' The search writes simulated moves into KindA. This snapshot is what puts the real
		' position back before the chosen move is played.
		For yi = 0 To 24    'KindAの内容をKindCに移す
			KindC(yi) = KindA(yi)
		Next yi

		make_Table()
		' ai runs 0 to 3 and aj runs 0 to 2, which is every slot of PieceBbox. At Level 1 the aj
		' loop is cut short further down.
		For ai = 0 To 3  'コンピュータの駒を1個ずつ動かす
			For aj = 0 To 2
				' Stp(0) is cleared here but written again just below for a piece that is on the
				' board, so no path left over from the previous piece survives.
				For yi = 0 To 13    'コンピュータの手HEAPをクリア
					Stp(yi) = 50
				Next yi

				' A PieceBbox value of 50 means that slot holds no piece on the board, so it is
				' skipped.
				If PieceBbox(ai, aj) < 50 Then
					sleep(10)
					' The square saved here is written back after this piece's whole search,
					' because the nested searches keep moving PieceBbox(ai, aj) around.
					am = PieceBbox(ai, aj)
					b1 = 0
					finalscore = 0
					' zero_check runs on the piece's square and the piece is searched only when it
					' leaves zero above 0. A piece that fails this test can produce no path.
					zero_check(PieceBbox(ai, aj))
					If zero > 0 Then

						' PA keeps this piece's kind. Every simulated move writes PA onto the
						' destination square and every undo writes it back on the restored square.
						PA = KindA(PieceBbox(ai, aj))

						Stp(0) = PieceBbox(ai, aj)
						TextBox4.Text = "◆◆◆◆◆◆◆◆◆ai=" & ai & "  aj=" & aj & "◆◆◆◆◆◆◆◆stp(0)=" & Stp(0) & "◆◆"
						' kikenscore for the starting square becomes iniscore. Every score for
						' this piece then subtracts iniscore, so moves are rated relative to where
						' the piece stands now.
						kikendo(PieceBbox(ai, aj))
						iniscore = kikenscore
						' Only on Level 3, and only when kikendo set kikenflg to 1, BCrown_sfchk
						' adds CrownBscore to the baseline. The same adjustment is made at every
						' scored landing square below.
						If Level = 3 Then
							If kikenflg = 1 Then
								BCrown_sfchk(Stp(0))
								iniscore = iniscore + CrownBscore
							End If
						End If

						' Each player piece still on the board is tried as the first capture
						' target.
						For bi = 0 To 3 'コンピュータの歩はどこかへ動く
							For bj = 0 To 2
								' Slot 0, the starting square, has to survive while slots 1 to 13
								' are cleared for the new first target.
								For yi = 1 To 13
									Stp(yi) = 50
								Next yi
								If PieceAbox(bi, bj) < 50 Then
									sleep(10)
									an = PieceBbox(ai, aj)
									af = PieceAbox(bi, bj)
									PB = KindA(PieceAbox(bi, bj))
									' Atcabl is reset before compBA because the code reads it
									' straight after the call, and only a value of 1 lets this
									' target be tried. A 1 left from an earlier target would
									' wrongly let this one through.
									Atcabl = 0
									compBA(PieceBbox(ai, aj), PieceAbox(bi, bj))
									If Atcabl = 1 Then
										atcflg = 0
										b1 = 0
										' BattacA leaves atcflg and two candidate squares, ptB1
										' and ptB2, which the code filters next. The TextBox4 line
										' that follows only shows these values.
										BattacA(PieceBbox(ai, aj), PieceAbox(bi, bj))
										TextBox4.Text = "afterBattacA,PieceBbox(ai, aj)=" & PieceBbox(ai, aj) & "PieceAbox(bi, bj)=" & PieceAbox(bi, bj) & " atcflg=" & atcflg & " ptB1 =" & ptB1 & " ptB2=" & ptB2
										' A candidate square counts only if it is on the board
										' (below 50) and empty (kind 0). Otherwise its slot gets
										' 50.
										If ptB1 < 50 Then
											If KindA(ptB1) = 0 Then
												bk(0) = ptB1
											Else
												bk(0) = 50
											End If
										Else
											bk(0) = 50
										End If

										If ptB2 < 50 Then
											If KindA(ptB2) = 0 Then
												bk(1) = ptB2
											Else
												bk(1) = 50
											End If
										Else
											bk(1) = 50
										End If
										' b1 becomes 1 when at least one candidate square is
										' usable. Multiplying by it below cancels atcflg when
										' there is none, so a capture needs both BattacA's flag
										' and a free square.
										If bk(0) < 50 Or bk(1) < 50 Then
											b1 = 1
										End If
										atcflg = atcflg * b1
										If atcflg = 1 Then  '56
											winflg = 0
											' A kind 8 target is handled first because capturing
											' it ends the search with the fixed top score. winflg
											' then stops the ordinary capture branch below.
											If KindA(PieceAbox(bi, bj)) = 8 Then    'コンピュータの歩が相手の王を取る場合
												' Applies the capture on the board: the start square
												' empties, the piece now sits on the captured square
												' (Stp(2)), and that square takes PA.
												KindA(Stp(0)) = 0
												PieceBbox(ai, aj) = PieceAbox(bi, bj)
												Stp(2) = PieceAbox(bi, bj)
												KindA(PieceBbox(ai, aj)) = PA
												x = 30000
												' When both ptB1 and ptB2 are usable, Stp(1) ends up
												' as ptB2, because the second test runs last and
												' overwrites the first.
												If ptB1 < 50 Then
													If KindA(ptB1) = 0 Then
														Stp(1) = ptB1
													End If
												End If
												If ptB2 < 50 Then
													If KindA(ptB2) = 0 Then
														Stp(1) = ptB2
													Else
														Stp(1) = Stp(1)
													End If
												End If

												' intNextpoint(p, 1) is read as a count, and entries
												' 2 to 1 + count are the neighbouring squares. With
												' a count of 3 the loop reads entries 2, 3 and 4.
												zi = 2
												While zi <= 1 + intNextpoint(Stp(2), 1)
													midscore = 0
													ad = intNextpoint(Stp(2), zi)
													If ad < 50 Then
														If KindA(ad) = 0 Then
															' The landing square must differ from the square
															' passed through before the capture, since that
															' square is still empty in KindA.
															If ad <> Stp(1) Then
																Stp(3) = ad
															End If
															' Finding any free landing square fixes maxscore at
															' 50000 and copies the four-square path into Tej. An
															' ordinary capture chain scores far less, so this
															' path normally stays the best.
															If Stp(3) < 50 Then
																maxscore = 50000
																For i = 0 To 3
																	Tej(i) = Stp(i)
																Next i
																For i = 4 To 13
																	Tej(i) = 50
																Next i
																winflg = 1
															End If
														End If
													End If
													zi = zi + 1
												End While
											End If  'gif

											' Ordinary capture of a lower kind, tried only when no
											' kind 8 capture at this level set winflg.
											If winflg = 0 Then
												If KindA(PieceAbox(bi, bj)) < 8 Then    'コンピュータの歩が相手の兵士を取る場合
													PB = KindA(PieceAbox(bi, bj))
													KindA(Stp(0)) = 0
													PieceBbox(ai, aj) = PieceAbox(bi, bj)
													Stp(2) = PieceAbox(bi, bj)
													KindA(PieceBbox(ai, aj)) = PA
													' Setting the player piece's slot to 50 takes it out
													' of the board, so the deeper loops cannot target it
													' again.
													PieceAbox(bi, bj) = 50

													' countnokori receives the captured kind and
													' countzennokori(1) runs next. The values they leave
													' in Knokori and Kzennokori scale this capture's
													' term. For example, os = 50, Knokori = 7 and
													' Kzennokori = 19 give 50 × 1 × 1 = 50.
													countnokori(PB)
													countzennokori(1)
													x = os * (8 - Knokori) * (20 - Kzennokori)

													If bk(0) < 50 Or bk(1) < 50 Then

														' Each usable pre-capture square in bk is tried in
														' turn as Stp(1), and from it the chain continues
														' with a second capture.
														For a = 0 To 1
															If bk(a) < 50 Then
																If KindA(bk(a)) = 0 Then
																	Stp(1) = bk(a)
																	' Tries a second capture from the piece's new
																	' square, against each remaining player piece.
																	For ci = 0 To 3 'コンピュータの2手目 ci <- プレーヤーの2手目
																		For cj = 0 To 2
																			' Slots 0 to 2 hold the first capture and must stay.
																			' Only the slots after it are cleared for each new
																			' second target.
																			For yi = 3 To 13
																				Stp(yi) = 50
																			Next yi
																			If PieceAbox(ci, cj) < 50 Then
																				stpp = 1
																				ap = PieceBbox(ai, aj)
																				ag = PieceAbox(ci, cj)
																				PC = KindA(PieceAbox(ci, cj))
																				Atcabl = 0
																				' compBA and BattacA now start from the square of
																				' the first capture, because PieceBbox(ai, aj) was
																				' moved there above.
																				compBA(PieceBbox(ai, aj), PieceAbox(ci, cj))
																				If Atcabl = 1 Then
																					atcflg = 0
																					b1 = 0
																					BattacA(PieceBbox(ai, aj), PieceAbox(ci, cj))
																					TextBox4.Text = "afterBattacA,PieceBbox(ai, aj)=" & PieceBbox(ai, aj) & "PieceAbox(ci, cj)=" & PieceAbox(ci, cj) & " atcflg=" & atcflg & " ptB1 =" & ptB1 & " ptB2=" & ptB2
																					If ptB1 < 50 Then
																						' Stp(1) is never marked as occupied in KindA, so it
																						' is excluded explicitly to stop the chain from
																						' stepping back onto it.
																						If KindA(ptB1) = 0 And ptB1 <> Stp(1) Then
																							bl(0) = ptB1
																						Else
																							bl(0) = 50
																						End If
																					Else
																						bl(0) = 50
																					End If
																					If ptB2 < 50 Then
																						If KindA(ptB2) = 0 And ptB2 <> Stp(1) Then
																							bl(1) = ptB2
																						Else
																							bl(1) = 50
																						End If
																					Else
																						bl(1) = 50
																					End If
																					' In Visual Basic, And binds tighter than Or, so
																					' this reads as (bl(0) usable and not Stp(1)) Or
																					' (bl(1) usable and not Stp(1)).
																					If bl(0) < 50 And bl(0) <> Stp(1) Or bl(1) < 50 And bl(1) <> Stp(1) Then
																						b1 = 1
																					End If
																					atcflg = atcflg * b1
																					If atcflg = 1 Then      '125
																						winflg = 0
																						' Same kind 8 handling as at depth one. The capture
																						' square goes into Stp(4), the pre-capture square
																						' into Stp(3), and a free neighbour of Stp(4) into
																						' Stp(5) before the six-slot path is recorded with
																						' 50000.
																						If KindA(PieceAbox(ci, cj)) = 8 Then    'コンピュータの2手目がプレーヤーの王を取る場合
																							KindA(Stp(2)) = 0
																							PieceBbox(ai, aj) = PieceAbox(ci, cj)
																							Stp(4) = PieceAbox(ci, cj)
																							bb = Stp(4)
																							KindA(PieceBbox(ai, aj)) = PA
																							PieceAbox(ci, cj) = 50
																							If ptB1 < 50 Then
																								If KindA(ptB1) = 0 And ptB1 <> Stp(1) Then
																									Stp(3) = ptB1
																								End If
																							End If

																							If ptB2 < 50 Then
																								If KindA(ptB2) = 0 And ptB2 <> Stp(1) Then
																									Stp(3) = ptB2
																								End If
																							End If

																							zi = 2
																							While zi <= 1 + intNextpoint(Stp(4), 1)
																								midscore = 0
																								ad = intNextpoint(Stp(4), zi)
																								If ad < 50 Then
																									If KindA(ad) = 0 Then
																										If ad <> Stp(3) Then
																											Stp(5) = ad
																										End If
																										If Stp(5) < 50 Then
																											maxscore = 50000
																											For i = 0 To 5
																												Tej(i) = Stp(i)
																											Next i
																											For i = 6 To 13
																												Tej(i) = 50
																											Next i
																											winflg = 1
																										End If
																									End If
																								End If
																								zi = zi + 1
																							End While
																						End If

																						' Second ordinary capture. The score y is worked out
																						' the same way as x and is added to it in every
																						' deeper total.
																						If winflg = 0 Then
																							If KindA(PieceAbox(ci, cj)) < 8 Then    'コンピュータの2手目がプレーヤーの兵士を取る場合
																								KindA(Stp(2)) = 0
																								PC = KindA(PieceAbox(ci, cj))
																								PieceBbox(ai, aj) = PieceAbox(ci, cj)
																								Stp(4) = PieceAbox(ci, cj)
																								bb = Stp(4)
																								KindA(PieceBbox(ai, aj)) = PA
																								PieceAbox(ci, cj) = 50
																								countnokori(PC)
																								countzennokori(1)
																								y = os * (8 - Knokori) * (20 - Kzennokori)

																								' Each usable square in bl becomes Stp(3), the
																								' square passed through before the third capture.
																								If bl(0) < 50 Or bl(1) < 50 Then
																									For b = 0 To 1
																										If bl(b) < 50 Then
																											If KindA(bl(b)) = 0 And bl(b) <> Stp(1) Then
																												Stp(3) = bl(b)

																												' The third capture level repeats the depth-two
																												' pattern one step deeper. The moving piece now
																												' starts from Stp(4), and Stp(3) is the square it
																												' must not reuse.
																												For di = 0 To 3 'コンピュータの3手目 di <- プレーヤーの3手目
																													For dj = 0 To 2
																														For yi = 5 To 13
																															Stp(yi) = 50
																														Next yi
																														If PieceAbox(di, dj) < 50 Then
																															aq = PieceBbox(ai, aj)
																															ah = PieceAbox(di, dj)
																															PD = KindA(PieceAbox(di, dj))
																															Atcabl = 0
																															compBA(PieceBbox(ai, aj), PieceAbox(di, dj))
																															If Atcabl = 1 Then
																																atcflg = 0
																																b1 = 0
																																BattacA(PieceBbox(ai, aj), PieceAbox(di, dj))
																																TextBox4.Text = "afterBattacA,PieceBbox(ai, aj)=" & PieceBbox(ai, aj) & "PieceAbox(di, dj)=" & PieceAbox(di, dj) & " atcflg=" & atcflg & " ptB1 =" & ptB1 & " ptB2=" & ptB2
																																If ptB1 < 50 Then
																																	' From this depth on, the excluded square is the odd
																																	' slot just before the current capture square.
																																	' Stp(3) is the one excluded here.
																																	If KindA(ptB1) = 0 And ptB1 <> Stp(3) Then
																																		bm(0) = ptB1
																																	Else
																																		bm(0) = 50
																																	End If
																																Else
																																	bm(0) = 50
																																End If
																																If ptB2 < 50 Then
																																	If KindA(ptB2) = 0 And ptB2 <> Stp(3) Then
																																		bm(1) = ptB2
																																	Else
																																		bm(1) = 50
																																	End If
																																Else
																																	bm(1) = 50
																																End If
																																If bm(0) < 50 And bm(0) <> Stp(3) Or bm(1) < 50 And bm(1) <> Stp(3) Then
																																	b1 = 1
																																End If
																																atcflg = atcflg * b1
																																If atcflg = 1 Then
																																	winflg = 0

																																	' A kind 8 capture on the third step writes Stp(6),
																																	' a pre-capture square in Stp(5) and a landing
																																	' square in Stp(7), then records an eight-slot path
																																	' with 50000.
																																	If KindA(PieceAbox(di, dj)) = 8 Then        'コンピュータの3手目がプレーヤーの王を取る場合
																																		KindA(Stp(4)) = 0
																																		PieceBbox(ai, aj) = PieceAbox(di, dj)
																																		Stp(6) = PieceAbox(di, dj)
																																		KindA(PieceBbox(ai, aj)) = PA
																																		PieceAbox(di, dj) = 50
																																		If ptB1 < 50 Then
																																			If KindA(ptB1) = 0 And ptB1 <> Stp(3) Then
																																				Stp(5) = ptB1
																																			End If
																																		End If
																																		If ptB2 < 50 Then
																																			If KindA(ptB2) = 0 And ptB2 <> Stp(3) Then
																																				Stp(5) = ptB2
																																			End If
																																		End If

																																		zi = 2
																																		While zi <= 1 + intNextpoint(Stp(6), 1)
																																			midscore = 0
																																			ad = intNextpoint(Stp(6), zi)
																																			If ad < 50 Then
																																				If KindA(ad) = 0 Then
																																					If ad <> Stp(5) Then
																																						Stp(7) = ad
																																					End If
																																					If Stp(7) < 50 Then
																																						maxscore = 50000
																																						For i = 0 To 7
																																							Tej(i) = Stp(i)
																																						Next i
																																						For i = 8 To 13
																																							Tej(i) = 50
																																						Next i
																																						winflg = 1
																																					End If
																																				End If
																																			End If
																																			zi = zi + 1
																																		End While
																																	End If

																																	If winflg = 0 Then
																																		' Third ordinary capture. Its term z joins x and y
																																		' in the deeper totals.
																																		If KindA(PieceAbox(di, dj)) < 8 Then     'コンピュータの3手目がプレーヤーの兵士を取る場合
																																			PD = KindA(PieceAbox(di, dj))
																																			KindA(Stp(4)) = 0
																																			PieceBbox(ai, aj) = PieceAbox(di, dj)
																																			Stp(6) = PieceAbox(di, dj)
																																			KindA(PieceBbox(ai, aj)) = PA
																																			PieceAbox(di, dj) = 50
																																			countnokori(PD)
																																			countzennokori(1)
																																			z = os * (8 - Knokori) * (20 - Kzennokori)

																																			' Each usable square in bm becomes Stp(5) before the
																																			' fourth capture is tried.
																																			If bm(0) < 50 Or bm(1) < 50 Then
																																				For d = 0 To 1
																																					If bm(d) < 50 Then
																																						If KindA(bm(d)) = 0 And bm(d) <> Stp(3) Then
																																							Stp(5) = bm(d)

																																							' Fourth capture level. The piece starts from
																																							' Stp(6), and Stp(5) is the square it must not
																																							' reuse.
																																							For ei = 0 To 3 'コンピュータの4手目 ei <- プレーヤーの4手目
																																								For ej = 0 To 2
																																									For yi = 7 To 13
																																										Stp(yi) = 50
																																									Next yi

																																									If PieceAbox(ei, ej) < 50 Then
																																										ar = PieceBbox(ai, aj)
																																										ak = PieceAbox(ei, ej)
																																										PE = KindA(PieceAbox(ei, ej))

																																										If PieceAbox(ei, ej) < 50 Then
																																											Atcabl = 0
																																											compBA(PieceBbox(ai, aj), PieceAbox(ei, ej))
																																											If Atcabl = 1 Then
																																												atcflg = 0
																																												b1 = 0
																																												BattacA(PieceBbox(ai, aj), PieceAbox(ei, ej))
																																												If ptB1 < 50 Then
																																													If KindA(ptB1) = 0 And ptB1 <> Stp(5) Then
																																														bn(0) = ptB1
																																													Else
																																														bn(0) = 50
																																													End If
																																												Else
																																													bn(0) = 50
																																												End If
																																												If ptB2 < 50 Then
																																													If KindA(ptB2) = 0 And ptB2 <> Stp(5) Then
																																														bn(1) = ptB2
																																													Else
																																														bn(1) = 50
																																													End If
																																												Else
																																													bn(1) = 50
																																												End If
																																												If bn(0) < 50 And bn(0) <> Stp(5) Or bn(1) < 50 And bn(1) <> Stp(5) Then
																																													b1 = 1
																																												End If
																																												atcflg = atcflg * b1
																																												If atcflg = 1 Then
																																													winflg = 0

																																													' A kind 8 capture at depth four fills Stp(8),
																																													' Stp(7) and Stp(9) and records a ten-slot path with
																																													' 50000.
																																													If KindA(PieceAbox(ei, ej)) = 8 Then
																																														KindA(Stp(6)) = 0
																																														PieceBbox(ai, aj) = PieceAbox(ei, ej)
																																														Stp(8) = PieceAbox(ei, ej)
																																														KindA(PieceBbox(ai, aj)) = PA
																																														PieceAbox(ei, ej) = 50
																																														If ptB1 < 50 Then
																																															If KindA(ptB1) = 0 And ptB1 <> Stp(5) Then
																																																Stp(7) = ptB1
																																															End If
																																														End If

																																														If ptB2 < 50 Then
																																															If KindA(ptB2) = 0 And ptB2 <> Stp(5) Then
																																																Stp(7) = ptB2
																																															End If
																																														End If

																																														zi = 2
																																														While zi <= 1 + intNextpoint(Stp(8), 1)
																																															midscore = 0
																																															ad = intNextpoint(Stp(8), zi)
																																															If ad < 50 Then
																																																If KindA(ad) = 0 Then
																																																	If ad <> Stp(7) Then
																																																		Stp(9) = ad
																																																	End If
																																																	If Stp(9) < 50 Then
																																																		maxscore = 50000
																																																		For i = 0 To 9
																																																			Tej(i) = Stp(i)
																																																		Next i
																																																		For i = 10 To 13
																																																			Tej(i) = 50
																																																		Next i
																																																		winflg = 1
																																																	End If
																																																End If
																																															End If
																																															zi = zi + 1
																																														End While
																																													End If

																																													If winflg = 0 Then
																																														' Fourth ordinary capture. Its term aa joins the
																																														' running sum.
																																														If KindA(PieceAbox(ei, ej)) < 8 Then   'コンピュータの4手目がプレーヤーの歩を取る場合
																																															KindA(Stp(6)) = 0
																																															PE = KindA(PieceAbox(ei, ej))
																																															PieceBbox(ai, aj) = PieceAbox(ei, ej)
																																															Stp(8) = PieceAbox(ei, ej)
																																															KindA(PieceBbox(ai, aj)) = PA
																																															PieceAbox(ei, ej) = 50

																																															countnokori(PE)
																																															countzennokori(1)
																																															aa = os * (8 - Knokori) * (20 - Kzennokori)
																																															If bn(0) < 50 Or bn(1) < 50 Then
																																																For e = 0 To 1
																																																	If bn(e) < 50 Then
																																																		If KindA(bn(e)) = 0 And bn(e) <> Stp(5) Then
																																																			Stp(7) = bn(e)
																																																			' Fifth capture level. The piece starts from Stp(8)
																																																			' and Stp(7) is excluded.
																																																			For fi = 0 To 3 'コンピュータの5手目 fi <- プレーヤーの5手目
																																																				For fj = 0 To 2
																																																					For yi = 9 To 13
																																																						Stp(yi) = 50
																																																					Next yi

																																																					If PieceAbox(fi, fj) < 50 Then
																																																						s = PieceBbox(ai, aj)
																																																						al = PieceAbox(fi, fj)
																																																						PF = KindA(PieceAbox(fi, fj))

																																																						If PieceAbox(fi, fj) < 50 Then
																																																							Atcabl = 0
																																																							compBA(PieceBbox(ai, aj), PieceAbox(fi, fj))
																																																							If Atcabl = 1 Then
																																																								atcflg = 0
																																																								b1 = 0
																																																								BattacA(PieceBbox(ai, aj), PieceAbox(fi, fj))
																																																								If ptB1 < 50 Then
																																																									If KindA(ptB1) = 0 And ptB1 <> Stp(7) Then
																																																										bo(0) = ptB1
																																																									Else
																																																										bo(0) = 50
																																																									End If
																																																								Else
																																																									bo(0) = 50
																																																								End If
																																																								If ptB2 < 50 Then
																																																									If KindA(ptB2) = 0 And ptB2 <> Stp(7) Then
																																																										bo(1) = ptB2
																																																									Else
																																																										bo(1) = 50
																																																									End If
																																																								Else
																																																									bo(1) = 50
																																																								End If

																																																								If bo(0) < 50 And bo(0) <> Stp(7) Or bo(1) < 50 And bo(1) <> Stp(7) Then
																																																									b1 = 1
																																																								End If
																																																								atcflg = atcflg * b1
																																																								If atcflg = 1 Then  ' 45

																																																									' A kind 8 capture at depth five fills Stp(10),
																																																									' Stp(9) and Stp(11) and records a twelve-slot path
																																																									' with 50000.
																																																									If KindA(PieceAbox(fi, fj)) = 8 Then
																																																										KindA(Stp(8)) = 0
																																																										PieceBbox(ai, aj) = PieceAbox(fi, fj)
																																																										Stp(10) = PieceAbox(fi, fj)
																																																										KindA(PieceBbox(ai, aj)) = PA
																																																										PieceAbox(fi, fj) = 50
																																																										If ptB1 < 50 Then
																																																											If KindA(ptB1) = 0 And ptB1 <> Stp(7) Then
																																																												Stp(9) = ptB1
																																																											End If
																																																										End If

																																																										If ptB2 < 50 Then
																																																											If KindA(ptB2) = 0 And ptB2 <> Stp(7) Then
																																																												Stp(9) = ptB2
																																																											End If
																																																										End If

																																																										zi = 2
																																																										While zi <= 1 + intNextpoint(Stp(10), 1)
																																																											midscore = 0
																																																											ad = intNextpoint(Stp(10), zi)
																																																											If ad < 50 Then
																																																												If KindA(ad) = 0 Then
																																																													If ad <> Stp(9) Then
																																																														Stp(11) = ad
																																																													End If
																																																													If Stp(11) < 50 Then
																																																														maxscore = 50000
																																																														For i = 0 To 11
																																																															Tej(i) = Stp(i)
																																																														Next i
																																																														For i = 12 To 13
																																																															Tej(i) = 50
																																																														Next i
																																																														winflg = 1
																																																													End If
																																																												End If
																																																											End If
																																																											zi = zi + 1
																																																										End While

																																																									End If

																																																									If winflg = 0 Then
																																																										' Fifth ordinary capture. Its term ab joins the sum.
																																																										If KindA(PieceAbox(fi, fj)) < 8 Then    'コンピュータの5手目がプレーヤーの兵士を取る場合
																																																											KindA(Stp(8)) = 0
																																																											PieceBbox(ai, aj) = PieceAbox(fi, fj)
																																																											Stp(10) = PieceAbox(fi, fj)
																																																											PF = KindA(PieceAbox(fi, fj))
																																																											KindA(PieceBbox(ai, aj)) = PA
																																																											PieceAbox(fi, fj) = 50

																																																											countnokori(PF)
																																																											countzennokori(1)
																																																											ab = os * (8 - Knokori) * (20 - Kzennokori)
																																																											If bo(0) < 50 Or bo(1) < 50 Then
																																																												For f = 0 To 1
																																																													If bo(f) < 50 Then
																																																														If KindA(bo(f)) = 0 And bo(f) <> Stp(7) Then
																																																															Stp(9) = bo(f)
																																																															' Sixth and deepest capture level. The piece starts
																																																															' from Stp(10) and Stp(9) is excluded. Nothing
																																																															' recurses beyond this level.
																																																															For gi = 0 To 3 'コンピュータの6手目 gi <- プレーヤーの6手目
																																																																For gj = 0 To 2
																																																																	For yi = 11 To 13
																																																																		Stp(yi) = 50
																																																																	Next yi

																																																																	If PieceAbox(gi, gj) < 50 Then
																																																																		ao = PieceBbox(ai, aj)
																																																																		ae = PieceAbox(gi, gj)
																																																																		PG = KindA(PieceAbox(gi, gj))
																																																																		If PieceAbox(gi, gj) < 50 Then

																																																																			Atcabl = 0
																																																																			compBA(PieceBbox(ai, aj), PieceAbox(gi, gj))
																																																																			If Atcabl = 1 Then
																																																																				atcflg = 0
																																																																				b1 = 0
																																																																				BattacA(PieceBbox(ai, aj), PieceAbox(gi, gj))
																																																																				If ptB1 < 50 Then
																																																																					If KindA(ptB1) = 0 And ptB1 <> Stp(9) Then
																																																																						bp(0) = ptB1
																																																																					Else
																																																																						bp(0) = 50
																																																																					End If
																																																																				Else
																																																																					bp(0) = 50
																																																																				End If
																																																																				If ptB2 < 50 Then
																																																																					If KindA(ptB2) = 0 And ptB2 <> Stp(9) Then
																																																																						bp(1) = ptB2
																																																																					Else
																																																																						bp(1) = 50
																																																																					End If
																																																																				Else
																																																																					bp(1) = 50
																																																																				End If

																																																																				If bp(0) < 50 And bp(0) <> Stp(9) Or bp(1) < 50 And bp(1) <> Stp(9) Then
																																																																					b1 = 1
																																																																				End If
																																																																				atcflg = atcflg * b1

																																																																				If atcflg = 1 Then

																																																																					' At depth six, a kind 8 capture takes its landing
																																																																					' squares from Nopiecepoint, filled by
																																																																					' zero_Satellite for Stp(12), rather than from
																																																																					' intNextpoint. Entries 0 to 8 are scanned, and a
																																																																					' usable one becomes Stp(13), the last Tej slot.
																																																																					If KindA(PieceAbox(gi, gj)) = 8 Then
																																																																						KindA(Stp(10)) = 0
																																																																						PieceBbox(ai, aj) = PieceAbox(gi, gj)

																																																																						Stp(12) = PieceAbox(gi, gj)
																																																																						KindA(PieceBbox(ai, aj)) = PA
																																																																						PieceAbox(gi, gj) = 50
																																																																						If ptB1 < 50 Then
																																																																							If KindA(ptB1) = 0 And ptB1 <> Stp(9) Then
																																																																								Stp(11) = ptB1
																																																																							End If
																																																																						End If

																																																																						If ptB2 < 50 Then
																																																																							If KindA(ptB2) = 0 And ptB2 <> Stp(9) Then
																																																																								Stp(11) = ptB2
																																																																							End If
																																																																						End If
																																																																						zero_Satellite(Stp(12))
																																																																						zi = 0
																																																																						While zi <= 8
																																																																							midscore = 0
																																																																							If Nopiecepoint(zi) < 50 Then
																																																																								If KindA(Nopiecepoint(zi)) = 0 Then
																																																																									If Nopiecepoint(zi) <> Stp(11) Then
																																																																										Stp(13) = Nopiecepoint(zi)
																																																																									End If
																																																																									If Stp(13) < 50 Then
																																																																										maxscore = 50000
																																																																										For i = 0 To 13
																																																																											Tej(i) = Stp(i)
																																																																										Next i
																																																																										winflg = 1
																																																																									End If
																																																																								End If
																																																																							End If
																																																																							zi = zi + 1
																																																																						End While
																																																																					End If

																																																																					If winflg = 0 Then
																																																																						' Sixth ordinary capture. Its term ac is added only
																																																																						' in the final landing loop below.
																																																																						If KindA(PieceAbox(gi, gj)) < 8 Then     'コンピュータの6手目がプレーヤーの兵士を取る場合
																																																																							KindA(Stp(10)) = 0
																																																																							PieceBbox(ai, aj) = PieceAbox(gi, gj)

																																																																							Stp(12) = PieceAbox(gi, gj)
																																																																							PG = KindA(PieceAbox(gi, gj))
																																																																							KindA(PieceBbox(ai, aj)) = PA
																																																																							PieceAbox(gi, gj) = 50
																																																																							countnokori(PG)
																																																																							countzennokori(1)
																																																																							ac = os * (8 - Knokori) * (20 - Kzennokori)
																																																																							' ptB1 and ptB2 still hold the results of the sixth
																																																																							' BattacA call, so bp is rebuilt from the same
																																																																							' values with the same filter.
																																																																							If ptB1 < 50 Then
																																																																								If KindA(ptB1) = 0 And ptB1 <> Stp(9) Then
																																																																									bp(0) = ptB1
																																																																								Else
																																																																									bp(0) = 50
																																																																								End If
																																																																							Else
																																																																								bp(0) = 50
																																																																							End If
																																																																							If ptB2 < 50 Then
																																																																								If KindA(ptB2) = 0 And ptB2 <> Stp(9) Then
																																																																									bp(1) = ptB2
																																																																								Else
																																																																									bp(1) = 50
																																																																								End If
																																																																							Else
																																																																								bp(1) = 50
																																																																							End If

																																																																							If bp(0) < 50 Or bp(1) < 50 Then
																																																																								For g = 0 To 1
																																																																									If bp(g) < 50 Then
																																																																										If KindA(bp(g)) = 0 Then
																																																																											If bp(g) <> Stp(9) Then
																																																																												Stp(11) = bp(g)
																																																																												zi = 2
																																																																												' Scores every free neighbour of the sixth capture
																																																																												' square as the chain's end, Stp(13). The chain with
																																																																												' the highest total replaces Tej completely, all 14
																																																																												' slots.
																																																																												While zi <= 1 + intNextpoint(Stp(12), 1)
																																																																													midscore = 0
																																																																													ad = intNextpoint(Stp(12), zi)
																																																																													If ad < 50 Then
																																																																														If KindA(ad) = 0 Then
																																																																															If ad <> Stp(11) Then
																																																																																' The piece is moved onto the candidate square in
																																																																																' KindA while kikendo and kougekido run, and is
																																																																																' moved back just after scoring.
																																																																																KindA(Stp(12)) = 0
																																																																																KindA(ad) = PA
																																																																																kikendo(ad)
																																																																																finalscore = kikenscore
																																																																																If Level = 3 Then
																																																																																	If kikenflg = 1 Then
																																																																																		BCrown_sfchk(ad)
																																																																																		finalscore = finalscore + CrownBscore
																																																																																	End If
																																																																																End If
																																																																																' kikenflg = 2 replaces iniscore outright. It
																																																																																' becomes 20000 (lowering midscore) when the
																																																																																' Kzennokori left by the last count is above 1, and
																																																																																' −10000 (raising it by 10000) otherwise. The new
																																																																																' iniscore stays in effect for the rest of this
																																																																																' piece's candidates.
																																																																																If kikenflg = 2 Then
																																																																																	If Kzennokori > 1 Then
																																																																																		iniscore = 20000
																																																																																	Else
																																																																																		iniscore = -10000
																																																																																	End If
																																																																																End If
																																																																																kougekido(ad)
																																																																																' Example: with x..ac summing to 5000, kenseiten
																																																																																' 100, finalscore 300 and iniscore 200, midscore is
																																																																																' 5200.
																																																																																midscore = x + y + z + aa + ab + ac + kenseiten + finalscore - iniscore
																																																																																If midscore > maxscore Then
																																																																																	Stp(13) = ad

																																																																																	maxscore = midscore

																																																																																	For i = 0 To 13
																																																																																		Tej(i) = Stp(i)
																																																																																	Next i

																																																																																End If
																																																																																' Undoes the trial placement so the next candidate
																																																																																' neighbour is scored on the same board.
																																																																																KindA(ad) = 0
																																																																																PieceBbox(ai, aj) = Stp(12)
																																																																																KindA(Stp(12)) = PA
																																																																															End If
																																																																														End If
																																																																													End If
																																																																													zi = zi + 1
																																																																												End While
																																																																												' Stp(13) still 50 means no landing square after the
																																																																												' sixth capture beat the best score. The chain is
																																																																												' then scored as ending on Stp(11), before that
																																																																												' capture.
																																																																												If Stp(13) = 50 Then

																																																																													' Puts back the sixth target and the piece's square
																																																																													' before scoring, because the chain being scored
																																																																													' stops before that capture.
																																																																													PieceBbox(ai, aj) = ao
																																																																													PieceAbox(gi, gj) = ae
																																																																													KindA(PieceBbox(ai, aj)) = PA
																																																																													KindA(PieceAbox(gi, gj)) = PG

																																																																													kikendo(Stp(11))
																																																																													finalscore = kikenscore
																																																																													If Level = 3 Then
																																																																														If kikenflg = 1 Then
																																																																															BCrown_sfchk(Stp(11))
																																																																															finalscore = finalscore + CrownBscore
																																																																														End If
																																																																													End If
																																																																													If kikenflg = 2 Then
																																																																														If Kzennokori > 1 Then
																																																																															iniscore = 20000
																																																																														Else
																																																																															iniscore = -10000
																																																																														End If
																																																																													End If
																																																																													kougekido(Stp(11))
																																																																													' ac is left out because the sixth capture is not
																																																																													' part of the chain scored here. Twelve slots are
																																																																													' recorded.
																																																																													midscore = x + y + z + aa + ab + kenseiten + finalscore - iniscore

																																																																													If midscore > maxscore Then
																																																																														maxscore = midscore
																																																																														For i = 0 To 11
																																																																															Tej(i) = Stp(i)
																																																																														Next i
																																																																														For i = 12 To 13
																																																																															Tej(i) = 50
																																																																														Next i
																																																																													End If
																																																																												End If
																																																																											End If
																																																																										End If
																																																																									End If
																																																																								Next g
																																																																							End If
																																																																						End If
																																																																					End If
																																																																				End If
																																																																			End If
																																																																		End If

																																																																		' Restores the sixth target and the moving piece's
																																																																		' square for the next gi/gj candidate. This runs
																																																																		' whether or not a capture was tried.
																																																																		PieceBbox(ai, aj) = ao
																																																																		PieceAbox(gi, gj) = ae
																																																																		KindA(PieceBbox(ai, aj)) = PA
																																																																		KindA(PieceAbox(gi, gj)) = PG
																																																																	End If
																																																																Next gj
																																																															Next gi

																																																															' After every sixth target has been tried, the chain
																																																															' can also stop at depth five. Each free neighbour
																																																															' of Stp(10), other than Stp(9), is scored as
																																																															' Stp(11).
																																																															If winflg = 0 Then
																																																																zi = 2
																																																																While zi <= 1 + intNextpoint(Stp(10), 1)
																																																																	midscore = 0
																																																																	ad = intNextpoint(Stp(10), zi)

																																																																	If ad < 50 Then
																																																																		If KindA(ad) = 0 Then
																																																																			If ad <> Stp(9) Then
																																																																				KindA(Stp(10)) = 0
																																																																				KindA(ad) = PA
																																																																				kikendo(ad)
																																																																				finalscore = kikenscore
																																																																				If Level = 3 Then
																																																																					If kikenflg = 1 Then
																																																																						BCrown_sfchk(ad)
																																																																						finalscore = finalscore + CrownBscore
																																																																					End If
																																																																				End If
																																																																				If kikenflg = 2 Then
																																																																					If Kzennokori > 1 Then
																																																																						iniscore = 20000
																																																																					Else
																																																																						iniscore = -10000
																																																																					End If
																																																																				End If
																																																																				kougekido(ad)
																																																																				' The total uses the terms x to ab for the five
																																																																				' captures made so far.
																																																																				midscore = x + y + z + aa + ab + kenseiten + finalscore - iniscore
																																																																				If midscore > maxscore Then
																																																																					Stp(11) = ad
																																																																					maxscore = midscore

																																																																					For i = 0 To 11
																																																																						Tej(i) = Stp(i)
																																																																					Next i
																																																																					For i = 12 To 13
																																																																						Tej(i) = 50
																																																																					Next i
																																																																				End If
																																																																				KindA(ad) = 0
																																																																				PieceBbox(ai, aj) = Stp(10)
																																																																				KindA(Stp(10)) = PA

																																																																			End If
																																																																		End If
																																																																	End If
																																																																	zi = zi + 1
																																																																End While

																																																																' When no landing square after the fifth capture
																																																																' scored high enough, the chain is scored as ending
																																																																' on Stp(9).
																																																																If Stp(11) = 50 Then
																																																																	kikendo(Stp(9))
																																																																	finalscore = kikenscore
																																																																	If Level = 3 Then
																																																																		If kikenflg = 1 Then
																																																																			BCrown_sfchk(Stp(9))
																																																																			finalscore = finalscore + CrownBscore
																																																																		End If
																																																																	End If
																																																																	If kikenflg = 2 Then
																																																																		If Kzennokori > 1 Then
																																																																			iniscore = 20000
																																																																		Else
																																																																			iniscore = -10000
																																																																		End If
																																																																	End If
																																																																	kougekido(Stp(9))
																																																																	' Only four capture terms are counted, and a
																																																																	' ten-slot path is recorded.
																																																																	midscore = x + y + z + aa + kenseiten + finalscore - iniscore

																																																																	If midscore > maxscore Then
																																																																		maxscore = midscore
																																																																		For i = 0 To 9
																																																																			Tej(i) = Stp(i)
																																																																		Next i
																																																																		For i = 10 To 13
																																																																			Tej(i) = 50
																																																																		Next i
																																																																	End If
																																																																End If
																																																															End If
																																																														End If
																																																													End If
																																																												Next f
																																																											End If
																																																										End If
																																																									End If
																																																								End If
																																																							End If
																																																						End If

																																																						' Restores the fifth target and the piece's square
																																																						' before the next fi/fj candidate.
																																																						PieceBbox(ai, aj) = s
																																																						PieceAbox(fi, fj) = al
																																																						KindA(PieceBbox(ai, aj)) = PA
																																																						KindA(PieceAbox(fi, fj)) = PF
																																																					End If
																																																				Next fj
																																																			Next fi

																																																			' Stopping at depth four: free neighbours of Stp(8),
																																																			' other than Stp(7), are scored as Stp(9) with four
																																																			' capture terms.
																																																			If winflg = 0 Then
																																																				zi = 2
																																																				While zi <= 1 + intNextpoint(Stp(8), 1)
																																																					midscore = 0
																																																					ad = intNextpoint(Stp(8), zi)
																																																					If ad < 50 Then
																																																						If KindA(ad) = 0 Then
																																																							If ad <> Stp(7) Then
																																																								KindA(Stp(8)) = 0
																																																								KindA(ad) = PA
																																																								kikendo(ad)
																																																								finalscore = kikenscore
																																																								If Level = 3 Then
																																																									If kikenflg = 1 Then
																																																										BCrown_sfchk(ad)
																																																										finalscore = finalscore + CrownBscore
																																																									End If
																																																								End If
																																																								If kikenflg = 2 Then
																																																									If Kzennokori > 1 Then
																																																										iniscore = 20000
																																																									Else
																																																										iniscore = -10000
																																																									End If
																																																								End If
																																																								kougekido(ad)
																																																								midscore = x + y + z + aa + kenseiten + finalscore - iniscore

																																																								If midscore > maxscore Then
																																																									Stp(9) = ad
																																																									maxscore = midscore

																																																									For i = 0 To 9
																																																										Tej(i) = Stp(i)
																																																									Next i
																																																									For i = 10 To 13
																																																										Tej(i) = 50
																																																									Next i
																																																								End If
																																																								KindA(ad) = 0
																																																								PieceBbox(ai, aj) = Stp(8)
																																																								KindA(Stp(8)) = PA
																																																							End If
																																																						End If
																																																					End If
																																																					zi = zi + 1
																																																				End While

																																																				' Fallback with no improving landing: the chain ends
																																																				' on Stp(7) and is scored with three capture terms.
																																																				If Stp(9) = 50 Then
																																																					kikendo(Stp(7))
																																																					finalscore = kikenscore
																																																					If Level = 3 Then
																																																						If kikenflg = 1 Then
																																																							BCrown_sfchk(Stp(7))
																																																							finalscore = finalscore + CrownBscore
																																																						End If
																																																					End If
																																																					If kikenflg = 2 Then
																																																						If Kzennokori > 1 Then
																																																							iniscore = 20000
																																																						Else
																																																							iniscore = -10000
																																																						End If
																																																					End If
																																																					kougekido(Stp(7))
																																																					midscore = x + y + z + kenseiten + finalscore - iniscore

																																																					If midscore > maxscore Then
																																																						maxscore = midscore
																																																						For i = 0 To 7
																																																							Tej(i) = Stp(i)
																																																						Next i
																																																						For i = 8 To 13
																																																							Tej(i) = 50
																																																						Next i
																																																					End If
																																																				End If
																																																			End If
																																																		End If
																																																	End If
																																																Next e
																																															End If
																																														End If
																																													End If
																																												End If
																																											End If
																																										End If

																																										' Restores the fourth target and the piece's square
																																										' before the next ei/ej candidate.
																																										PieceBbox(ai, aj) = ar
																																										PieceAbox(ei, ej) = ak
																																										KindA(PieceBbox(ai, aj)) = PA
																																										KindA(PieceAbox(ei, ej)) = PE
																																									End If
																																								Next ej
																																							Next ei

																																							' Stopping at depth three: free neighbours of
																																							' Stp(6), other than Stp(5), are scored as Stp(7)
																																							' with three capture terms.
																																							If winflg = 0 Then
																																								zi = 2
																																								While zi <= 1 + intNextpoint(Stp(6), 1)
																																									midscore = 0
																																									ad = intNextpoint(Stp(6), zi)
																																									If ad < 50 Then
																																										If KindA(ad) = 0 Then
																																											If ad <> Stp(5) Then
																																												KindA(Stp(6)) = 0
																																												KindA(ad) = PA
																																												kikendo(ad)
																																												finalscore = kikenscore
																																												If Level = 3 Then
																																													If kikenflg = 1 Then
																																														BCrown_sfchk(ad)
																																														finalscore = finalscore + CrownBscore
																																													End If
																																												End If
																																												If kikenflg = 2 Then
																																													If Kzennokori > 1 Then
																																														iniscore = 20000
																																													Else
																																														iniscore = -10000
																																													End If
																																												End If
																																												kougekido(ad)
																																												midscore = x + y + z + kenseiten + finalscore - iniscore

																																												If midscore > maxscore Then
																																													Stp(7) = ad
																																													maxscore = midscore

																																													For i = 0 To 7
																																														Tej(i) = Stp(i)
																																													Next i
																																													For i = 8 To 13
																																														Tej(i) = 50
																																													Next i

																																												End If
																																												KindA(ad) = 0

																																												PieceBbox(ai, aj) = Stp(6)
																																												KindA(Stp(6)) = PA
																																											End If
																																										End If
																																									End If
																																									zi = zi + 1
																																								End While

																																								' Fallback ending on Stp(5), scored with the two
																																								' capture terms x and y.
																																								If Stp(7) = 50 Then
																																									kikendo(Stp(5))
																																									finalscore = kikenscore
																																									If Level = 3 Then
																																										If kikenflg = 1 Then
																																											BCrown_sfchk(Stp(5))
																																											finalscore = finalscore + CrownBscore
																																										End If
																																									End If
																																									If kikenflg = 2 Then
																																										If Kzennokori > 1 Then
																																											iniscore = 20000
																																										Else
																																											iniscore = -10000
																																										End If
																																									End If
																																									kougekido(Stp(5))
																																									midscore = x + y + kenseiten + finalscore - iniscore

																																									If midscore > maxscore Then
																																										maxscore = midscore
																																										For i = 0 To 5
																																											Tej(i) = Stp(i)
																																										Next i
																																										For i = 6 To 13
																																											Tej(i) = 50
																																										Next i
																																									End If
																																								End If
																																							End If
																																						End If
																																					End If
																																				Next d
																																			End If
																																		End If
																																	End If
																																End If
																															End If

																															' Restores the third target and the piece's square
																															' before the next di/dj candidate.
																															PieceBbox(ai, aj) = aq
																															PieceAbox(di, dj) = ah
																															KindA(PieceBbox(ai, aj)) = PA
																															KindA(PieceAbox(di, dj)) = PD
																														End If
																													Next dj
																												Next di

																												' Stopping at depth two: free neighbours of Stp(4),
																												' other than Stp(3), are scored as Stp(5) with x and
																												' y.
																												If winflg = 0 Then
																													zi = 2
																													While zi <= 1 + intNextpoint(Stp(4), 1)
																														midscore = 0
																														ad = intNextpoint(Stp(4), zi)
																														If ad < 50 Then
																															If KindA(ad) = 0 Then
																																If ad <> Stp(3) Then

																																	KindA(Stp(4)) = 0
																																	KindA(ad) = PA

																																	kikendo(ad)
																																	finalscore = kikenscore
																																	If Level = 3 Then
																																		If kikenflg = 1 Then
																																			BCrown_sfchk(ad)
																																			finalscore = finalscore + CrownBscore
																																		End If
																																	End If
																																	If kikenflg = 2 Then
																																		If Kzennokori > 1 Then
																																			iniscore = 20000
																																		Else
																																			iniscore = -10000
																																		End If
																																	End If
																																	kougekido(ad)
																																	midscore = x + y + kenseiten + finalscore - iniscore

																																	If midscore > maxscore Then
																																		Stp(5) = ad
																																		maxscore = midscore

																																		For i = 0 To 5
																																			Tej(i) = Stp(i)
																																		Next i
																																		For i = 6 To 13
																																			Tej(i) = 50
																																		Next i
																																	End If
																																	KindA(ad) = 0

																																	' Keeps PieceBbox on the capture square Stp(4) so
																																	' the next candidate neighbour is judged from the
																																	' same place.
																																	PieceBbox(ai, aj) = Stp(4)
																																	KindA(Stp(4)) = PA
																																End If
																															End If
																														End If
																														zi = zi + 1
																													End While
																													' Fallback ending on Stp(3). Only x counts, and four
																													' slots are recorded.
																													If Stp(5) = 50 Then
																														kikendo(Stp(3))
																														finalscore = kikenscore
																														If Level = 3 Then
																															If kikenflg = 1 Then
																																BCrown_sfchk(Stp(3))
																																finalscore = finalscore + CrownBscore
																															End If
																														End If
																														If kikenflg = 2 Then
																															If Kzennokori > 1 Then
																																iniscore = 20000
																															Else
																																iniscore = -10000
																															End If
																														End If
																														kougekido(Stp(3))
																														midscore = x + kenseiten + finalscore - iniscore

																														If midscore > maxscore Then
																															maxscore = midscore
																															For i = 0 To 3
																																Tej(i) = Stp(i)
																															Next i
																															For i = 4 To 13
																																Tej(i) = 50
																															Next i
																														End If
																													End If
																												End If
																											End If
																										End If
																									Next b

																								End If
																							End If
																						End If
																					End If
																				End If

																				' Restores the second target and the piece's square
																				' before the next ci/cj candidate.
																				PieceBbox(ai, aj) = ap
																				PieceAbox(ci, cj) = ag
																				KindA(PieceBbox(ai, aj)) = PA
																				KindA(PieceAbox(ci, cj)) = PC
																			End If
																		Next cj
																	Next ci

																	' Stopping after the first capture: free neighbours
																	' of Stp(2), other than Stp(1), are scored as Stp(3)
																	' with x alone.
																	If winflg = 0 Then  '最初のプレーヤーの一手を取りかえしたあと
																		zi = 2
																		While zi <= 1 + intNextpoint(Stp(2), 1)
																			midscore = 0
																			ad = intNextpoint(Stp(2), zi)

																			If ad < 50 Then
																				If KindA(ad) = 0 Then
																					If ad <> Stp(1) Then
																						KindA(Stp(2)) = 0
																						KindA(ad) = PA

																						kikendo(ad)
																						finalscore = kikenscore
																						If Level = 3 Then
																							If kikenflg = 1 Then
																								BCrown_sfchk(ad)
																								finalscore = finalscore + CrownBscore
																							End If
																						End If
																						' pt0, pt2 and pjump1 are given the start square,
																						' the capture square and the candidate landing
																						' square, just before the kikenflg check and
																						' kougekido.
																						pt0 = Stp(0)
																						pt2 = Stp(2)
																						pjump1 = ad

																						If kikenflg = 2 Then
																							If Kzennokori > 1 Then
																								iniscore = 20000
																							Else
																								iniscore = -10000
																							End If
																						End If
																						kougekido(ad)
																						midscore = x + kenseiten + finalscore - iniscore

																						If midscore > maxscore Then
																							Stp(3) = ad
																							maxscore = midscore

																							For i = 0 To 3
																								Tej(i) = Stp(i)
																							Next i
																							For i = 4 To 13
																								Tej(i) = 50
																							Next i
																						End If
																						KindA(ad) = 0

																						PieceBbox(ai, aj) = Stp(2)

																						KindA(Stp(2)) = PA
																					End If
																				End If
																			End If
																			zi = zi + 1
																		End While
																	End If
																End If
															End If
														Next a

														' No scored landing after the first capture: the
														' path is cut to Stp(0) and Stp(1), and only slots 0
														' and 1 are copied into Tej.
														If Stp(3) = 50 Then
															kikendo(Stp(1))
															finalscore = kikenscore
															If Level = 3 Then
																If kikenflg = 1 Then
																	BCrown_sfchk(Stp(1))
																	finalscore = finalscore + CrownBscore
																End If
															End If

															' countzennokori(1) is called here so the kikenflg =
															' 2 test below reads a Kzennokori value for this
															' position.
															countzennokori(1)
															If kikenflg = 2 Then
																If Kzennokori > 1 Then
																	iniscore = 20000
																Else
																	iniscore = -10000
																End If
															End If

															kougekido(Stp(1))

															midscore = kenseiten + finalscore - iniscore

															If midscore > maxscore Then
																maxscore = midscore
																For i = 0 To 1
																	Tej(i) = Stp(i)

																Next i
																For i = 2 To 13
																	Tej(i) = 50
																Next i
															End If

														End If
													End If
												End If
											End If
										End If
									End If

									' Restores the first target and the piece's square before the
									' next bi/bj candidate. The capture above changed both of
									' them.
									PieceBbox(ai, aj) = an
									PieceAbox(bi, bj) = af
									KindA(PieceBbox(ai, aj)) = PA
									KindA(PieceAbox(bi, bj)) = PB
								End If
							Next bj
						Next bi

						' Plain one-square moves: each free neighbour of the start square is
						' scored with no capture term. Such a move replaces the best path only if
						' it beats every capture chain scored so far.
						If winflg = 0 Then
							zi = 2
							While zi <= 1 + intNextpoint(Stp(0), 1)
								midscore = 0
								ad = intNextpoint(Stp(0), zi)

								If ad < 50 Then
									If KindA(ad) = 0 Then
										If ad <> Stp(0) Then

											KindA(Stp(0)) = 0
											KindA(ad) = PA
											kikendo(ad)
											finalscore = kikenscore
											If Level = 3 Then
												If kikenflg = 1 Then
													BCrown_sfchk(ad)
													finalscore = finalscore + CrownBscore
												End If
											End If

											If kikenflg = 2 Then
												If Kzennokori > 1 Then
													iniscore = 20000
												Else
													iniscore = -10000
												End If
											End If
											kougekido(ad)
											midscore = kenseiten + finalscore - iniscore


											If midscore > maxscore Then
												' Only the start square and the one destination are
												' recorded, so Tej(2) stays 50 and the play phase
												' makes just one step.
												Stp(1) = ad
												maxscore = midscore
												For i = 0 To 1
													Tej(i) = Stp(i)
												Next i
												For i = 2 To 13
													Tej(i) = 50
												Next i
											End If
											KindA(ad) = 0

											' Puts the piece back on its start square in both
											' PieceBbox and KindA for the next neighbour.
											PieceBbox(ai, aj) = Stp(0)
											KindA(Stp(0)) = PA
										End If
									End If
								End If
								zi = zi + 1
							End While
						End If
					End If
				End If


				' Restores the piece's original square even when zero_check kept it out of the
				' search, so the next computer piece sees the starting position.
				PieceBbox(ai, aj) = am
				KindA(PieceBbox(ai, aj)) = PA

				' At Level 1, aj jumps from 1 to 2 and Next then makes it 3. The aj loop ends
				' there, so only columns 0 and 1 of each row are searched.
				If Level = 1 Then
					If aj = 1 Then
						aj = 2
					End If
				End If

			Next aj

		Next ai
		'ここまで

		TextBox2.Text = "Tej," & Tej(0) & "," & Tej(1) & "," & Tej(2) & "," & Tej(3) & "," & Tej(4) & "," & Tej(5) & "," & Tej(6) & "," & Tej(7) & "," & Tej(8) & "," & Tej(9) & "," & Tej(10) & "," & Tej(11) & "," & Tej(12) & "," & Tej(13) & " maxscore= " & maxscore & " iniscore=" & iniscore & " final=" & finalscore

		' make_Table runs on the searched board and again after KindA is restored from KindC, so
		' the restored position is the one it last sees.
		make_Table()

		For bb = 0 To 24    'KindCの内容をKindAに戻す
			KindA(bb) = KindC(bb)
		Next bb
		make_Table()

		' s now counts the used slots of Tej. It no longer holds a saved square.
		s = 0
		For bb = 0 To 13
			If Tej(bb) < 50 Then
				s = s + 1
			End If
		Next bb

		' No used slot means no piece had any move. The player is declared the winner, and because
		' Awin is set every play step below is skipped.
		If s = 0 Then
			Awin = 1
			Select Case lang
				Case 1
					RichTextBox1.Text = "PCは身動きできませんあなたの勝ちです "
				Case 2
					RichTextBox1.Text = "You freezed your opponent. You won!"
			End Select
			RichTextBox1.Visible = True
			sleep(1000)
			make_white()
		End If

		' sb1 is 50 for a turn with no capture and 0 for a turn with one. It feeds the draw
		' counter at the end.
		If Tej(2) = 50 Then
			sb1 = 50
		Else
			sb1 = 0
		End If
		' w is the pause passed to sleep after each step played on screen.
		w = 800

		st = 0

		' The start square is taken from the board first and st counts it. The drawing code below
		' relies on this count.
		If Tej(0) < 50 Then
			sound(12)
			sleep(50)
			select_PieceB(Tej(0))
			KindA(Tej(0)) = 0
			st = st + 1
		End If
		sleep(w)

		' Every play step checks all three result flags, so a win or draw found part-way through
		' stops the rest of the path.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(1) < 50 Then
				' s = 2 means only the start and one destination are set, as a plain move leaves
				' them. That case draws the piece's image straight onto the destination box,
				' picked by PA from kinds 11, 12, 13 and 18.
				If s = 2 Then

					Dim gr As Graphics = PBox(Tej(1)).CreateGraphics
					Dim img As Bitmap
					Select Case PA
						Case 11
							img = New Bitmap(PictB1.Image)
						Case 12
							img = New Bitmap(PictB4.Image)
						Case 13
							img = New Bitmap(PictB7.Image)
						Case 18
							img = New Bitmap(PictB10.Image)
					End Select
					' MakeTransparent(Color.White) turns white pixels transparent, so the board
					' shows around the piece when it is drawn.
					img.MakeTransparent(Color.White)

					gr.DrawImage(img, 0, 0, PBox(Tej(1)).Width, PBox(Tej(1)).Height)
					gr.Dispose()


					' st is 1 at this point because the start square was taken above. So this
					' writes Tou(3), and the next line reads Tou(2).
					Tou(st + 2) = n

					PBox(Tou(st + 2 - 1)).Image = PBw(Tou(st + 2 - 1)).Image  'この部分が自分の前の位置　二階建てになったのでtouも変更
					PBox(n).Image = PBg(n).Image

					st = st + 1
					KindA(Tej(1)) = PA
					paint_white()
					DrawBoard()

					sound(16)
					sleep(w)

				Else    '二つの駒が同じ場合
					' A capture path first moves the piece onto Tej(1), the square passed through
					' before the first capture, and marks it with PA.
					first_step(Tej(1))
					KindA(Tej(1)) = PA
					st = st + 1
					sound(16)
					sleep(w)
				End If
			End If
		End If


		' First capture: PB keeps the captured kind for the win test after the next jump. Both the
		' pre-capture square and the captured square are emptied in KindA.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(2) < 50 Then

				PB = KindA(Tej(2))
				Bcatch_piece(Tej(2))
				st = st + 1
				KindA(Tej(1)) = 0
				KindA(Tej(2)) = 0

				sound(19)
				sleep(w)


			End If
		End If

		' First jump after a capture: the piece lands on Tej(3) and KindA marks it with PA. The
		' board is then redrawn before the counts are taken.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(3) < 50 Then

				jumpB(Tej(3))
				st = st + 1
				KindA(Tej(3)) = PA
				get_pieceB()
				paint_white()
				DrawBoard()

				' The count with argument 1 goes to Anokori and the count with 11 goes to Bnokori.
				countzennokori(1)
				Anokori = Kzennokori
				countzennokori(11)
				Bnokori = Kzennokori

				' The computer wins when the piece just captured was kind 8 or when Anokori has
				' dropped to 1.
				If PB = 8 Or Anokori = 1 Then
					Bwin = 1
				End If

				sound(16)
				sleep(w)

			End If
		End If

		' Second capture: PB takes the newly captured kind, so the next win test checks this
		' capture.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(4) < 50 Then

				PC = KindA(Tej(4))
				PB = PC

				Bcatch_piece(Tej(4))
				st = st + 1
				KindA(Tej(3)) = 0
				KindA(Tej(4)) = 0

				sound(24)
				sleep(w)

			End If
		End If

		' Second jump, handled like the first, followed by the same count and win test.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(5) < 50 Then

				jumpB(Tej(5))
				st = st + 1
				KindA(Tej(5)) = PA
				get_pieceB()
				paint_white()
				DrawBoard()


				countzennokori(1)
				Anokori = Kzennokori
				countzennokori(11)
				Bnokori = Kzennokori

				If PB = 8 Or Anokori = 1 Then
					Bwin = 1
				End If

				sound(26)
				sleep(w)


			End If
		End If

		' Third capture. PB is updated the same way as for the earlier captures.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(6) < 50 Then

				PD = KindA(Tej(6))
				PB = PD

				Bcatch_piece(Tej(6))
				sound(24)
				st = st + 1
				KindA(Tej(5)) = 0
				KindA(Tej(6)) = 0


				sleep(w)

			End If
		End If

		' Third jump. ChkResult runs before the kind 8 and Anokori test here.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(7) < 50 Then

				jumpB(Tej(7))
				st = st + 1
				KindA(Tej(7)) = PA
				get_pieceB()
				paint_white()
				DrawBoard()
				sound(19)

				countzennokori(1)
				Anokori = Kzennokori
				countzennokori(11)
				Bnokori = Kzennokori

				ChkResult()

				If PB = 8 Or Anokori = 1 Then
					Bwin = 1
				End If

				sleep(w)
			End If
		End If

		' Fourth capture. PB takes the kind found on Tej(8).
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(8) < 50 Then

				PE = KindA(Tej(8))
				PB = PE
				sound(17)

				Bcatch_piece(Tej(8))
				st = st + 1

				KindA(Tej(7)) = 0
				KindA(Tej(8)) = 0


				sleep(w)
			End If
		End If

		' Fourth jump, with the usual count and win test.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(9) < 50 Then

				jumpB(Tej(9))
				st = st + 1
				KindA(Tej(9)) = PA
				sound(16)
				get_pieceB()
				paint_white()
				DrawBoard()

				countzennokori(1)
				Anokori = Kzennokori
				countzennokori(11)
				Bnokori = Kzennokori

				If PB = 8 Or Anokori = 1 Then
					Bwin = 1
				End If
				sleep(w)
			End If
		End If

		' Fifth capture. PB takes the kind found on Tej(10).
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(10) < 50 Then

				PF = KindA(Tej(10))
				PB = PF
				sound(16)
				Bcatch_piece(Tej(10))
				st = st + 1

				KindA(Tej(9)) = 0
				KindA(Tej(10)) = 0

				sleep(w)
			End If
		End If

		' Fifth jump. ChkResult runs before the win test, as after the third jump.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(11) < 50 Then

				jumpB(Tej(11))
				st = st + 1
				KindA(Tej(11)) = PA
				get_pieceB()
				paint_white()
				DrawBoard()
				sound(16)

				countzennokori(1)
				Anokori = Kzennokori
				countzennokori(11)
				Bnokori = Kzennokori


				ChkResult()

				If PB = 8 Or Anokori = 1 Then
					Bwin = 1
				End If
				sleep(w)
			End If
		End If


		' Sixth and last possible capture. PB takes the kind found on Tej(12).
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(12) < 50 Then

				PG = KindA(Tej(12))
				PB = PG
				sound(12)

				Bcatch_piece(Tej(12))
				st = st + 1

				KindA(Tej(11)) = 0
				KindA(Tej(12)) = 0

				sleep(w)
			End If
		End If


		' Final jump to Tej(13), the last slot a path can use.
		If Awin = 0 And Bwin = 0 And Cdrw = 0 Then
			If Tej(13) < 50 Then

				jumpB(Tej(13))
				st = st + 1
				KindA(Tej(13)) = PA
				get_pieceB()
				paint_white()

				DrawBoard()
				sound(16)


				countzennokori(1)
				Anokori = Kzennokori
				countzennokori(13)
				Bnokori = Kzennokori

				ChkResult()

				If PB = 8 Or Anokori = 1 Then
					Bwin = 1
				End If
				sleep(w)
				sound(12)
			End If

		End If

		' Shifts the per-turn capture markers one place toward sb7, so sb1 to sb7 cover recent
		' turns.
		sb7 = sb6
		sb6 = sb5
		sb5 = sb4
		sb4 = sb3
		sb3 = sb2
		sb2 = sb1

		' Each term is 0 or 50, so sb0 is at most 350.
		sb0 = sb1 + sb2 + sb3 + sb4 + sb5 + sb6 + sb7
		' The draw test uses both sides' totals. For example, sb0 = 350 with sa0 = 350 reaches
		' 700.
		If sa0 + sb0 = 700 Then
			Cdrw = 1
		End If

		' ChkResult runs once more before the messages below, and the Bwin test is checked first,
		' so a computer win is reported ahead of a draw.
		ChkResult()
		If Bwin = 1 Then
			Select Case lang
				Case 1
					RichTextBox1.Text = "PCの勝ちです"
				Case 2
					RichTextBox1.Text = "　PC won!"
			End Select

			RichTextBox1.Visible = True

			sleep(1000)

			make_black()


		ElseIf Cdrw = 1 Then
			Select Case lang
				Case 1
					RichTextBox1.Text = "引き分けです"
				Case 2
					RichTextBox1.Text = " DRAW!!!"
			End Select
			RichTextBox1.Visible = True
			sleep(1000)
		End If

		' Hands the turn back: the button colour changes, Flag2 is set to 1 and the step counter
		' st returns to 0 for the next turn.
		BtnFix1.BackColor = Color.PaleTurquoise
		Flag2 = 1
		st = 0
		' Writes all 25 KindA values to TextBox3 as one comma-separated line, giving the position
		' after the move was played.
		TextBox3.Text = "駒," & KindA(0) & "," & KindA(1) & "," & KindA(2) & "," & KindA(3) & "," & KindA(4) & "," & KindA(5) & "," & KindA(6) & "," & KindA(7) & "," & KindA(8) & "," & KindA(9) & "," & KindA(10) & "," & KindA(11) & "," & KindA(12) & "," & KindA(13) & "," & KindA(14) & "," & KindA(15) & "," & KindA(16) & "," & KindA(17) & "," & KindA(18) & "," & KindA(19) & "," & KindA(20) & "," & KindA(21) & "," & KindA(22) & "," & KindA(23) & "," & KindA(24)

	End Sub

End Class
