Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "コマの配置"
#End Region

#Region "変数定義"
    ''' <summary>
    ''' Reset to 0 by BCrown_sfchk, Acrown_atcchk and each slot of kougekido; every danger and
    ''' attack test below requires it to be above zero.
    ''' </summary>
    Private ta As Integer           '対象の升に近いコマの枚数
    ''' <summary>
    ''' The single-zero branches in kougekido and BattacA only run when this equals 1.
    ''' </summary>
    Private stpp As Integer         '持ち駒を取った時にスタックの番号を増やす（されんための）係数
    ''' <summary>
    ''' Result of BCrown_sfchk: -10000, -100 or 0.
    ''' </summary>
    Private CrownBscore As Integer  'ボードＢの次の手
    ''' <summary>
    ''' Accumulated by kikendo; it only ever decreases there and stops decreasing once it has passed
    ''' -30000.
    ''' </summary>
    Private crownscore As Integer   '王の番順での危険度算出用一時変数（-数字）
    Private hirascore As Integer    '飛車の番順での危険度算出用一時変数（-数字）
    ''' <summary>
    ''' Set by BCrown_attack to 2000, 0 or a negative product, and reset to 0 by Acrown_atcchk.
    ''' </summary>
    Private kariscore As Integer    '一手先の攻撃チェックスコア
    ''' <summary>
    ''' Highest karisc seen by kougekido; it starts at 0, so only a positive score can replace it.
    ''' </summary>
    Private karimaxscore As Integer '攻撃ポイントスコア
    ''' <summary>
    ''' Row of PieceAbox that the moving kind can take, from (Akind Mod 3) + 1: 11 gives 3, 12 gives
    ''' 1, 13 gives 2; it stays 0 for kind 18.
    ''' </summary>
    Private aite As Integer         '攻撃の相手
    ''' <summary>
    ''' Row index i of the best-scoring slot found by kougekido, or 50 when that slot recorded none.
    ''' </summary>
    Private QA As Integer
    ''' <summary>
    ''' Column index n paired with QA.
    ''' </summary>
    Private QB As Integer
    ''' <summary>
    ''' kikendo sets this to crownscore + hirascore, and leaves it 0 when PieceB is off the board.
    ''' </summary>
    Private kikenscore As Integer       '危険度
    Private karistep As Integer         '指した時のステップ数
    ''' <summary>
    ''' 0 means no attack found; kougekido and Acrown_atcchk set 1, and BCrown_attack sets 3 for
    ''' slot (0, 0).
    ''' </summary>
    Private kougeki As Integer
    ''' <summary>
    ''' Written by kougekido as the last karisc plus a bonus for closeness to PieceAbox(0, 0).
    ''' </summary>
    Private kenseiten As Integer
    ''' <summary>
    ''' BCrown_sfchk sets 1; kikendo sets 2, or 1 when more than one piece of kinds 11 to 13
    ''' remains.
    ''' </summary>
    Private kikenflg As Integer         '全滅する（１）かもしれない（２）危険な手（１）か
    Private Knokori As Integer          'コマの残っている数
    Private winflg As Integer           '勝ちフラグ（取りに行くべき常態）
    ''' <summary>
    ''' ChkResult fills A1, B1 and C1 with the counts of kinds 1, 2 and 3, and A2, B2 and C2 with
    ''' the counts of kinds 11, 12 and 13.
    ''' </summary>
    Private A1 As Integer               '人にある5と4と3の残
    Private A2 As Integer              'コンピュータにある5と4と3の残
    Private B1 As Integer
    Private B2 As Integer
    Private C1 As Integer               '8の残
    Private C2 As Integer               '8の残
    ''' <summary>
    ''' Read after chkTonari; a value of 50 or more is off the board, so every use checks it before
    ''' indexing KindA.
    ''' </summary>
    Private ptB1 As Integer             'Bの隣１升のID
    Private ptB2 As Integer             'Bの隣２升のID
    ''' <summary>
    ''' compBA only ever assigns 1 here, so the flag stays 1 until something else clears it.
    ''' </summary>
    Private Atcabl As Integer           '攻撃可能か？
    ''' <summary>
    ''' compAB only ever assigns 1 here, in the same way as Atcabl.
    ''' </summary>
    Private atcdflg As Integer          '逆転可能か？
    ''' <summary>
    ''' BattacA clears this first and then raises it when the attack test passes.
    ''' </summary>
    Private atcflg As Integer             '攻撃できるか
#End Region

#Region "単体関数 常態遷移しない"

    ''' <summary>
    ''' Shows the taking of the piece on square n: when PA is 8 any target is drawn, otherwise only
    ''' a target whose kind is ((PA + 1) Mod 3) + 11; PA 1 gives 13, PA 2 gives 11 and PA 3 gives
    ''' 12, the same pairs compAB flags. PB receives the taken kind, and n is pushed at Tou(st).
    ''' </summary>
    Private Sub catch_piece(ByVal n As Integer)    'コマを取ると金となる（コマを持つ）
        If PA = 8 Then
            ' The box is refreshed with its background first so that the bitmap drawn through
            ' CreateGraphics afterwards lands on top of it; that overlay is not part of Image and
            ' is lost on the box's next repaint.
            PBox(n).Image = PBg(n).Image : PBox(n).Refresh()
            PB = KindA(n)
            PBox(n).Image = PBg(n).Image
            Dim pct As Graphics = PBox(n).CreateGraphics
            Dim bmp As Bitmap
            ' Koma selects the image set: 1 uses the doubled-letter pictures, and any other value
            ' uses the single-letter ones.
            If Koma = 1 Then
                Select Case KindA(n)
                    Case 11 : bmp = New Bitmap(PictBB1.Image)
                    Case 12 : bmp = New Bitmap(PictBB4.Image)
                    Case 13 : bmp = New Bitmap(PictBB7.Image)
                    Case 18
                        bmp = New Bitmap(PictBB10.Image)
                    Case 14, 15, 16, 17 'なにもしない
                    Case Else
                End Select
            Else
                Select Case KindA(n)
                    Case 11 : bmp = New Bitmap(PictB1.Image)
                    Case 12 : bmp = New Bitmap(PictB4.Image)
                    Case 13 : bmp = New Bitmap(PictB7.Image)
                    Case 18
                        bmp = New Bitmap(PictB10.Image)
                    Case Else 'なにもしない
                End Select
            End If
            ' White is made transparent so the square's background shows around the piece.
            bmp.MakeTransparent(Color.White)
            pct.DrawImage(bmp, 0, 0, PBox(n).Width, PBox(n).Height)
            pct.Dispose()
            Tou(st) = n
        Else
            ' A kind-18 target only gets its square cleared and PB recorded; no bitmap is drawn in
            ' this branch.
            If KindA(n) = 18 Then
                PBox(n).Image = PBg(n).Image : PBox(n).Refresh()
                PB = KindA(n)
                Dim pct As Graphics = PBox(n).CreateGraphics
            End If
            If KindA(n) = ((PA + 1) Mod 3) + 11 Then
                PBox(n).Image = PBg(n).Image : PBox(n).Refresh()
                PB = KindA(n)
                Dim pct As Graphics = PBox(n).CreateGraphics
                Dim bmp As Bitmap
                If Koma = 1 Then
                    Select Case KindA(n)
                        Case 11 : bmp = New Bitmap(PictBB1.Image)
                        Case 12 : bmp = New Bitmap(PictBB4.Image)
                        Case 13 : bmp = New Bitmap(PictBB7.Image)
                        Case 18
                            bmp = New Bitmap(PictBB10.Image)
                        Case 14, 15, 16, 17 'なにもしない
                        Case Else
                    End Select
                Else
                    Select Case KindA(n)
                        Case 11 : bmp = New Bitmap(PictB1.Image)
                        Case 12 : bmp = New Bitmap(PictB4.Image)
                        Case 13 : bmp = New Bitmap(PictB7.Image)
                        Case 18
                            bmp = New Bitmap(PictB10.Image)
                        Case Else 'なにもしない
                    End Select
                End If
                bmp.MakeTransparent(Color.White)
                pct.DrawImage(bmp, 0, 0, PBox(n).Width, PBox(n).Height)
                pct.Dispose()
                Tou(st) = n
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws on square n the picture for kind PB (1, 2, 3 or 8) and pushes n onto Tou; KindA is
    ''' neither read nor changed here.
    ''' </summary>
    Private Sub Bcatch_piece(ByVal n As Integer)   '相手（まだ人間にした）のコマを取ると金となる（空のボードに入れる）
        PBox(n).Image = PBg(n).Image
        PBox(n).Refresh()
        Dim pct As Graphics = PBox(n).CreateGraphics
        Dim bmp As Bitmap
        If Koma = 1 Then
            Select Case PB
                Case 1 : bmp = New Bitmap(PictAA1.Image)
                Case 2 : bmp = New Bitmap(PictAA4.Image)
                Case 3 : bmp = New Bitmap(PictAA7.Image)
                Case 8
                    bmp = New Bitmap(PictAA10.Image)
                Case 4, 5, 6, 7 'なにもしない
                Case Else
            End Select
        Else
            Select Case PB
                Case 1 : bmp = New Bitmap(PictA1.Image)
                Case 2 : bmp = New Bitmap(PictA4.Image)
                Case 3 : bmp = New Bitmap(PictA7.Image)
                Case 8
                    bmp = New Bitmap(PictA10.Image)
                Case Else 'なにもしない
            End Select
        End If
        bmp.MakeTransparent(Color.White)
        pct.DrawImage(bmp, 0, 0, PBox(n).Width, PBox(n).Height)
        pct.Dispose()
        Tou(st) = n
    End Sub

    ''' <summary>
    ''' Draws the moving piece of kind PA (1, 2, 3 or 8) on square n when it is empty, pushes n, and
    ''' whitens the three squares stored just below it on Tou, so st must be at least 3.
    ''' </summary>
    Private Sub jump(ByVal n As Integer)           '飛んだ先にコマ（現状、昇格済み）を置く。３段ジャンプ想定
        If KindA(n) = 0 Then
            Dim pct As Graphics = PBox(n).CreateGraphics
            Dim bmp As Bitmap
            If Koma = 1 Then
                Select Case PA
                    Case 1 : bmp = New Bitmap(PictAA1.Image)
                    Case 2 : bmp = New Bitmap(PictAA4.Image)
                    Case 3 : bmp = New Bitmap(PictAA7.Image)
                    Case 8
                        bmp = New Bitmap(PictAA10.Image)
                    Case 4, 5, 6, 7 'なにもしない
                    Case Else
                End Select
            Else
                Select Case PA
                    Case 1 : bmp = New Bitmap(PictA1.Image)
                    Case 2 : bmp = New Bitmap(PictA4.Image)
                    Case 3 : bmp = New Bitmap(PictA7.Image)
                    Case 8
                        bmp = New Bitmap(PictA10.Image)
                    Case Else 'なにもしない
                End Select
            End If
            bmp.MakeTransparent(Color.White)
            pct.DrawImage(bmp, 0, 0, PBox(n).Width, PBox(n).Height)
            pct.Dispose()
            Tou(st) = n
            ' Whitening Tou(st - 3) through Tou(st - 1) leaves only the landing square marked.
            PBox(Tou(st - 3)).Image = PBw(Tou(st - 3)).Image
            PBox(Tou(st - 2)).Image = PBw(Tou(st - 2)).Image
            PBox(Tou(st - 1)).Image = PBw(Tou(st - 1)).Image
        End If
        ' Runs whether or not n was empty, so the Image of n is reset to PBg(n) in both cases.
        PBox(n).Image = PBg(n).Image
    End Sub

    ''' <summary>
    ''' Draws PA's piece on square n and whitens the first two stack entries, Tou(1) and Tou(0); st
    ''' and KindA are left unchanged.
    ''' </summary>
    Private Sub Drawpiece(ByVal n As Integer)      '元の升に戻す
        Dim pct As Graphics = PBox(n).CreateGraphics
        Dim bmp As Bitmap
        PBox(Tou(1)).Image = PBw(Tou(1)).Image
        PBox(n).Refresh()
        If Koma = 1 Then
            Select Case PA
                Case 1 : bmp = New Bitmap(PictAA1.Image)
                Case 2 : bmp = New Bitmap(PictAA4.Image)
                Case 3 : bmp = New Bitmap(PictAA7.Image)
                Case 8
                    bmp = New Bitmap(PictAA10.Image)
                Case 4, 5, 6, 7 'なにもしない
                Case Else
            End Select
        Else
            Select Case PA
                Case 1 : bmp = New Bitmap(PictA1.Image)
                Case 2 : bmp = New Bitmap(PictA4.Image)
                Case 3 : bmp = New Bitmap(PictA7.Image)
                Case 8
                    bmp = New Bitmap(PictA10.Image)
                Case Else 'なにもしない
            End Select
        End If
        bmp.MakeTransparent(Color.White)
        pct.DrawImage(bmp, 0, 0, PBox(n).Width, PBox(n).Height)
        pct.Dispose()
        PBox(Tou(0)).Image = PBw(Tou(0)).Image
    End Sub

    ''' <summary>
    ''' Counterpart of jump for kinds 11–13 and 18; it whitens only the single previous entry Tou(st
    ''' - 1), so st must be at least 1.
    ''' </summary>
    Private Sub jumpB(ByVal n As Integer)           '飛んだ先にコマ（昇格済み）を置く。
        If KindA(n) = 0 Then
            Dim pct As Graphics = PBox(n).CreateGraphics
            Dim bmp As Bitmap
            If Koma = 1 Then
                Select Case PA
                    Case 11 : bmp = New Bitmap(PictBB1.Image)
                    Case 12 : bmp = New Bitmap(PictBB4.Image)
                    Case 13 : bmp = New Bitmap(PictBB7.Image)
                    Case 18
                        bmp = New Bitmap(PictBB10.Image)
                    Case 14, 15, 16, 17 'なにもしない
                    Case Else
                End Select
            Else
                Select Case PA
                    Case 11 : bmp = New Bitmap(PictB1.Image)
                    Case 12 : bmp = New Bitmap(PictB4.Image)
                    Case 13 : bmp = New Bitmap(PictB7.Image)
                    Case 18
                        bmp = New Bitmap(PictB10.Image)
                    Case Else 'なにもしない
                End Select
            End If
            bmp.MakeTransparent(Color.White)
            pct.DrawImage(bmp, 0, 0, PBox(n).Width, PBox(n).Height)
            pct.Dispose()
            Tou(st) = n
            PBox(Tou(st - 1)).Image = PBw(Tou(st - 1)).Image
        End If
        PBox(n).Image = PBg(n).Image
    End Sub

    ''' <summary>
    ''' Resets all 25 squares to their PBw images.
    ''' </summary>
    Private Sub paint_white()                      'すべてのボタンを白にする
        For i = 0 To 24
            PBox(i).Image = PBw(i).Image
        Next
    End Sub

    ''' <summary>
    ''' Redraws all 25 squares directly from KindA, so the board follows the model rather than the
    ''' Tou stack; kind 0 has its own picture.
    ''' </summary>
    Private Sub DrawBoard()                        'ボードを表示する
        For i = 0 To 24
            PBox(i).Refresh()
            Dim pct As Graphics = PBox(i).CreateGraphics
            Dim bmp As Bitmap
            If Koma = 1 Then
                Select Case KindA(i)
                    Case 0 : bmp = New Bitmap(PictA0.Image)
                    Case 1 : bmp = New Bitmap(PictAA1.Image)
                    Case 2 : bmp = New Bitmap(PictAA4.Image)
                    Case 3 : bmp = New Bitmap(PictAA7.Image)
                    Case 8 : bmp = New Bitmap(PictAA10.Image)
                    Case 11 : bmp = New Bitmap(PictBB1.Image)
                    Case 12 : bmp = New Bitmap(PictBB4.Image)
                    Case 13 : bmp = New Bitmap(PictBB7.Image)
                    Case 18
                        bmp = New Bitmap(PictBB10.Image)
                    Case 4, 5, 6, 7, 9, 10, 14, 15, 16, 17
                    Case Else
                End Select
            Else
                Select Case KindA(i)
                    Case 0 : bmp = New Bitmap(PictA0.Image)
                    Case 1 : bmp = New Bitmap(PictA1.Image)
                    Case 2 : bmp = New Bitmap(PictA4.Image)
                    Case 3 : bmp = New Bitmap(PictA7.Image)
                    Case 8 : bmp = New Bitmap(PictA10.Image)
                    Case 11 : bmp = New Bitmap(PictB1.Image)
                    Case 12 : bmp = New Bitmap(PictB4.Image)
                    Case 13 : bmp = New Bitmap(PictB7.Image)
                    Case 18
                        bmp = New Bitmap(PictB10.Image)
                    Case Else
                End Select
            End If
            bmp.MakeTransparent(Color.White)
            pct.DrawImage(bmp, 0, 0, PBox(i).Width, PBox(i).Height)
            pct.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Scores a move to PieceB against the slot PieceBbox(0, 0): with two or more zeros and ta
    ''' above zero it gives -10000 and kikenflg 1, with exactly one zero it gives -100, and
    ''' otherwise 0. When either id is 50 or more, the reset values stay.
    ''' </summary>
    Private Sub BCrown_sfchk(ByVal PieceB As Integer)   'アイコン王が、ピースＡの特定の升に移動した場合の安全・危険チェック
        kikenflg = 0 : ta = 0 : CrownBscore = 0
        If PieceBbox(0, 0) < 50 Then    'ターゲットの牙2=防守のための移動の場合
            If PieceB < 50 Then     'ターゲット牙1=移動先コマ=対象が盤上のコマである
                chkTonari(PieceB, PieceBbox(0, 0))                                        '相手が取れるかどうか判断する
                zero_check(PieceBbox(0, 0))                                    '次がゼロなのかＺＥＲＯをカウントする
                If zero > 1 And ta > 0 Then
                    kikenflg = 1 : CrownBscore = -10000
                ElseIf zero = 1 And ta > 0 Then
                    CrownBscore = -100
                Else        '詰ませられる余地がない場合、一旦ゼロにする
                    CrownBscore = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks every on-board slot of the 4×3 PieceAbox from PieceB. PBAki counts the free squares at
    ''' ptB1 and ptB2 and is never reset between slots, so once any slot finds a free square, every
    ''' later slot passes that test. kariscore is reassigned on each slot, so the last on-board slot
    ''' decides the value left behind.
    ''' </summary>
    Private Sub BCrown_attack(ByVal PieceB As Integer)   'アイコン王が、ピースＡの特定の升に移動した場合の安全・危険チェック
        Dim i As Integer
        Dim n As Integer
        Dim PBAki As Integer = 0
        kariscore = 0
        If PieceBbox(0, 0) < 50 Then
            For i = 0 To 3
                For n = 0 To 2
                    If PieceAbox(i, n) < 50 Then
                        chkTonari(PieceB, PieceAbox(i, n))                                        '移動先からの空き状況
                        If ptB1 < 50 AndAlso KindA(ptB1) = 0 Then PBAki = PBAki + 1
                        If ptB2 < 50 AndAlso KindA(ptB2) = 0 Then PBAki = PBAki + 1
                        zero_check(PieceAbox(i, n))                                    '次がゼロなのかＺＥＲＯをカウントする
                        ' Slot (0, 0) scores a flat 2000 with kougeki 3; the other slots use a
                        ' negative product of the remaining counts.
                        If i = 0 And n = 0 Then
                            If zero > 1 And PBAki > 0 Then
                                kougeki = 3 : kariscore = 2000
                            Else
                                kariscore = 0
                            End If
                        Else
                            kougeki = 1
                            If zero > 1 And PBAki > 0 Then
                                ' Knokori and Kzennokori come from the most recent counting calls,
                                ' which this method does not make; for example, Knokori 2 and
                                ' Kzennokori 6 give -20 × 2 × 4 = -160.
                                kariscore = -20 * (4 - Knokori) * (10 - Kzennokori)
                            Else
                                kariscore = 0
                            End If
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Penalises moving a piece of kind 11–13 to PieceB by testing it against one row of PieceAbox.
    ''' PAki accumulates free squares across the three slots, and hirascore is overwritten on each
    ''' slot, so the last on-board slot decides the result.
    ''' </summary>
    Private Sub Bhirakoma_sfchk(ByVal PieceB As Integer)   'アイコン飛車が、ピースＡの特定の升に移動した場合の安全・危険チェック
        Dim i As Integer
        Dim Akind As Integer = KindA(PieceB)
        Dim PAki As Integer = 0
        Dim n As Integer
        hirascore = 0
        If PieceB >= 50 Then Exit Sub        'ターゲット牙1=移動先コマ=対象が盤上のコマではない、ならば、返して終了
        ' 11 Mod 3 = 2 selects row 3; kind 12 selects row 1, and kind 13 selects row 2.
        i = ((Akind + 0) Mod 3) + 1
        For n = 0 To 2
            If PieceAbox(i, n) >= 50 Then Continue For                'ターゲットの牙2=防守のための移動先が盤上のコマでない場合は無視する
            chkTonari(PieceB, PieceAbox(i, n))
            If ptB1 < 50 Then   '返ったidが盤上の前２方向のコマならば
                If KindA(ptB1) = 0 Then PAki = PAki + 1   '前方が空きか？
            End If
            If ptB2 < 50 Then
                If KindA(ptB2) = 0 Then PAki = PAki + 1 '前の前が空きか？
                ' zero_check only reruns when ptB2 is on the board; otherwise zero keeps whatever
                ' the previous call left.
                zero_check(PieceB)                                    '次がゼロなのかＺＥＲＯをカウントする
            End If
            ' Knokori becomes the count of PieceB's own kind and Kzennokori the count of kinds 11
            ' to 13; both are recounted on each slot.
            countnokori(KindA(PieceB))                      '残が０の時に脅しにかけられる
            countzennokori(11)
            If zero > 1 And PAki > 0 Then
                ' For example, Knokori 2 and Kzennokori 5 give -20 × 2 × 5 = -200 here, or -100 in
                ' the single-zero branch.
                hirascore = -20 * (4 - Knokori) * (10 - Kzennokori)
            ElseIf zero = 1 And PAki > 0 Then
                hirascore = -10 * (4 - Knokori) * (10 - Kzennokori)
            Else
                hirascore = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tests whether PieceB threatens the slot PieceAbox(0, 0): ta is rebuilt from the free squares
    ''' at ptB1 and ptB2, and kougeki becomes 1 when zero_check finds two or more zeros. The ta
    ''' value is left for callers; kougeki itself depends only on zero.
    ''' </summary>
    Private Sub Acrown_atcchk(ByVal PieceB As Integer)   'ボードＡの人間アイコン王を次で取ることができるかをＢをAに開いてチェック
        kougeki = 0 : ta = 0
        kariscore = 0 : karimaxscore = 0
        chkTonari(PieceB, PieceAbox(0, 0))
        If ptB1 < 50 Then   '返ったidが盤上の前２方向のコマならば
            If KindA(ptB1) = 0 Then ta = ta + 1   '前方が空きか？
        End If
        If ptB2 < 50 Then
            If KindA(ptB2) = 0 Then ta = ta + 1 '前の前が空きか？
        End If
        zero_check(PieceAbox(0, 0))    'Bがアイコン王を取った付加の移動先が次の相手に隣にならないかチェック
        If zero > 1 Then '人アイコン王を取る
            kougeki = 1
        End If
    End Sub

    Private Sub Acrown_get(ByVal PieceB As Integer)
        'コンピュータが人間のアイコン王をすでに取る状況（かっちり詰められている状況）の場合にコンピュータがとるべき手
    End Sub

    Private Sub hirakoma_get(ByVal PieceB As Integer)
        'コンピュータが人間の飛車を取る
    End Sub

    ''' <summary>
    ''' Computes a danger score for moving to PieceB. First every PieceAbox slot is tested against
    ''' PieceBbox(0, 0); then, by the kind on PieceB, either all slots (kind 18) or one row plus
    ''' slot (0, 0) (kinds 11–13) are tested. Each test subtracts a Level-weighted penalty.
    ''' </summary>
    Private Sub kikendo(ByVal PieceB As Integer)        '危険度チェック
        Dim i As Integer
        Dim n As Integer
        Dim Akind As Integer = KindA(PieceB)      '取るコマ
        Dim N1 As Integer, N2 As Integer
        ' A Level outside 1 to 3 leaves N1 and N2 at 0, which turns every penalty into zero.
        Select Case Level
            ' Each level has its own weights, from 400 and 30 at level 1 down to 200 and 10 at level 3.
            Case 1
                N1 = 400 : N2 = 30
            Case 2
                N1 = 300 : N2 = 20
            Case 3
                N1 = 200 : N2 = 10
        End Select
        kikenflg = 0 : crownscore = 0 : hirascore = 0 : kikenscore = 0
        ' Exits with all four results at zero when PieceB is off the board.
        If PieceB >= 50 Then Exit Sub        'ターゲット牙1=移動先コマ=対象が盤上のコマではない、ならば、返して終了
        '王手による危険手への対処
        If PieceBbox(0, 0) < 50 Then    'ターゲットの牙2=防守のための移動の場合
            For i = 0 To 3
                For n = 0 To 2
                    ' Unlike the later loops, slots of 50 or more are passed to chkTonari here as
                    ' well.
                    chkTonari(PieceBbox(0, 0), PieceAbox(i, n))                                        '相手が取れるかどうか判断する
                    zero_check(PieceBbox(0, 0))                                    '次がゼロなのかＺＥＲＯをカウントする
                    If zero > 1 And ta > 0 Then
                        kikenflg = 2
                        ' The -30000 guard stops further penalties once it is passed: at level 1
                        ' each hit costs 8000, so the score runs 0, -8000, -16000, -24000, -32000
                        ' and then stops.
                        If crownscore > -30000 Then crownscore = crownscore - (N1 * 20)
                    ElseIf zero = 1 And ta > 0 Then
                        If crownscore > -30000 Then crownscore = crownscore - N1
                    ElseIf zero = 0 Or ta = 0 Then
                        crownscore = crownscore - 0
                    End If
                Next
            Next
        End If
        '機動力のある王の移動の対応
        If Akind = 18 Then
            For i = 0 To 3
                For n = 0 To 2
                    If PieceAbox(i, n) < 50 Then
                        chkTonari(PieceB, PieceAbox(i, n))                                        '相手が取れるかどうか判断する
                        zero_check(PieceB)                                    '次がゼロなのかＺＥＲＯをカウントする
                        If zero > 1 And ta > 0 Then
                            kikenflg = 2
                            If crownscore > -30000 Then crownscore = crownscore - (N1 * 20)
                        ElseIf zero = 1 And ta > 0 Then
                            If crownscore > -30000 Then crownscore = crownscore - N1
                        Else
                            crownscore = crownscore + 0
                        End If
                    End If
                Next
            Next
        '機動力のある飛車の移動の対応
        ElseIf Akind = 11 Or Akind = 12 Or Akind = 13 Then
            ' ((Akind - 1) Mod 3) + 1 picks row 2 for kind 11, row 3 for kind 12 and row 1 for
            ' kind 13, the same pairs compAB uses.
            i = ((Akind - 1) Mod 3) + 1
            For n = 0 To 2
                If PieceAbox(i, n) < 50 Then
                    chkTonari(PieceB, PieceAbox(i, n))                                        '相手が取れるかどうか判断する
                    zero_check(PieceB)                                    '次がゼロなのかＺＥＲＯをカウントする
                    countnokori(KindA(PieceB))
                    countzennokori(11)
                    If zero > 1 And ta > 0 Then
                        ' kikenflg is 2 when only one piece of kinds 11 to 13 remains, and 1 when
                        ' more remain.
                        If Kzennokori = 1 Then
                            kikenflg = 2
                        ElseIf Kzennokori > 1 Then
                            kikenflg = 1
                        End If
                        ' For example, at level 2 (N2 = 20) with Knokori 1 and Kzennokori 4, the
                        ' subtraction is 20 × 3 × 3 × 6 = 1080.
                        If hirascore > -30000 Then hirascore = hirascore - (N2 * 3 * (4 - Knokori) * (10 - Kzennokori))
                    ElseIf zero = 1 And ta > 0 Then
                        If hirascore > -30000 Then hirascore = hirascore - (N2 * (4 - Knokori) * (10 - Kzennokori))
                    Else
                        hirascore = hirascore - 0
                    End If
                End If
            Next
            ' After the kind's own row, slot (0, 0) is scored again with the same rules.
            If PieceAbox(0, 0) < 50 Then
                chkTonari(PieceB, PieceAbox(0, 0))                                        '相手が取れるかどうか判断する
                zero_check(PieceB)                                    '次がゼロなのかＺＥＲＯをカウントする
                countnokori(KindA(PieceB))
                countzennokori(11)
                If zero > 1 And ta > 0 Then
                    If Kzennokori = 1 Then
                        kikenflg = 2
                    ElseIf Kzennokori > 1 Then
                        kikenflg = 1
                    End If
                    If hirascore > -30000 Then hirascore = hirascore - (N2 * 3 * (4 - Knokori) * (10 - Kzennokori))
                ElseIf zero = 1 And ta > 0 Then
                    If hirascore > -30000 Then hirascore = hirascore - (N2 * (4 - Knokori) * (10 - Kzennokori))
                Else
                    hirascore = hirascore - 0
                End If
            End If
        End If
        kikenscore = (crownscore) + (hirascore)
    End Sub

    ''' <summary>
    ''' Scores every on-board PieceAbox slot as a target for the piece on PieceB and keeps the best
    ''' score in karimaxscore, its slot in QA/QB and its flag in kougeki. A row-0 hit with two or
    ''' more zeros scores a flat 3000 and stops further evaluation. Kind 18 is scored against every
    ''' other row, and kinds 11–13 only against row aite. Finally kenseiten adds a closeness bonus.
    ''' </summary>
    Private Sub kougekido(ByVal PieceB As Integer)        '攻撃チェック＆危険度チェック
        kougeki = 0 : winflg = 0
        Dim karikougeki As Integer                  '攻撃可能フラグ（一時）
        Dim Akind As Integer = KindA(PieceB)
        karistep = 50
        ' Base weight for every per-slot product below.
        Dim ta1 As Integer = 20
        '人の居る特定の升にコンピュータのピースＢが移動した場合の処理をスタートする
        karimaxscore = 0 : aite = 0
        ' For kinds 11–13 this gives the row compBA says the kind can take; for kind 18 it stays
        ' 0.
        If Akind < 18 Then aite = ((Akind + 0) Mod 3) + 1 '相手のコマ種類
        Dim karisc As Integer                       '一時点数
        Dim ataidflg As Integer                     'a当たり＆クラウン守りフラグ
        Dim Pieceaite As Integer
        Dim Q1 As Integer
        Dim Q2 As Integer
        Dim i As Integer
        Dim n As Integer
        For i = 0 To 3
            For n = 0 To 2
                ' ta is cleared per slot so that each chkTonari result stands alone.
                ta = 0                                                                      'target升に隣りあうＢ＝コンピュータコマの数
                If PieceAbox(i, n) < 50 Then                            '対象の升のＩＤが盤上の升の場合
                    ' ataidflg starts at 0 as a local Integer. Once it is 1, every remaining slot
                    ' skips evaluation, and karisc keeps its value and is only compared again.
                    If ataidflg = 0 Then                                            '当たらない場合のルーチン
                        chkTonari(PieceB, PieceAbox(i, n))                          '今の１手の残。２手目に飛んでいった１手目の升から見ての近いコマの数をheた。で詰まるかチェック
                        zero_check(PieceAbox(i, n))                                    '次がゼロなのかＺＥＲＯをカウントする
                        countnokori(KindA(PieceAbox(i, n)))                             '残数
                        countzennokori(1)                   '全残さなくっちゃあいかん
                        ' Row 0 is checked before the kind, so it wins over the kind 18 and aite
                        ' branches.
                        If i = 0 Then        'アイコンキングの場合
                            If zero > 1 And ta > 0 Then
                                karikougeki = 1 : ataidflg = 1 : karisc = 3000 : Pieceaite = PieceAbox(i, n) : Q1 = i : Q2 = n               '敵以外
                            ElseIf zero = 1 And ta > 0 And stpp = 1 Then    '一手目相当なら
                                ' (PieceB Mod 4) * (PieceB Mod 6) is zero only when the id is a
                                ' multiple of 4 or of 6, i.e. one of 0, 4, 6, 8, 12, 16, 18, 20,
                                ' 24. The last factor is zero only when the ids differ by ±4 or
                                ' ±6. Example: PieceB 18 and target 12 differ by 6, so the test
                                ' passes.
                                If (PieceB Mod 4) * (PieceB Mod 6) = 0 And (PieceAbox(i, n) Mod 4) * (PieceAbox(i, n) Mod 6) = 0 And ((PieceB - PieceAbox(i, n)) ^ 2 - 16) * ((PieceB - PieceAbox(i, n)) ^ 2 - 36) = 0 Then
                                    karikougeki = 1 : ataidflg = 1 : karisc = 3000 : Pieceaite = PieceAbox(i, n) : Q1 = i : Q2 = n
                                Else
                                    karisc = 0 : karikougeki = 0 : ataidflg = 0 : karisc = 0 : Pieceaite = Pieceaite : Q1 = 50 : Q2 = 50
                                End If
                            Else
                                karisc = 0 : karikougeki = 0 : ataidflg = 0 : karisc = 0 : Pieceaite = Pieceaite : Q1 = 50 : Q2 = 50
                            End If
                        ElseIf Akind = 18 Then            '機動力のある場合
                            If zero > 1 And ta > 0 Then
                                karikougeki = 1
                                If Kzennokori = 1 Then
                                    ' 1 And CInt(True) is 1 And -1, which evaluates to 1.
                                    ataidflg = 1 And CInt(karikougeki = 1)
                                    ' Scores add up across slots; for example, Knokori 2 and
                                    ' Kzennokori 5 give 20 × 2 × 3 × 7 = 840 here and 420 in the
                                    ' next branch.
                                    karisc = karisc + (ta1 * 2 * (5 - Knokori) * (12 - Kzennokori))
                                Else
                                    karikougeki = 1 : ataidflg = 0
                                    karisc = karisc + (ta1 * 1 * (5 - Knokori) * (12 - Kzennokori))
                                End If
                                Pieceaite = PieceAbox(i, n) : Q1 = i : Q2 = n
                            ElseIf zero = 1 And ta > 0 And stpp = 1 Then
                                If (PieceB Mod 4) * (PieceB Mod 6) = 0 And (PieceAbox(i, n) Mod 4) * (PieceAbox(i, n) Mod 6) = 0 And ((PieceB - PieceAbox(i, n)) ^ 2 - 16) * ((PieceB - PieceAbox(i, n)) ^ 2 - 36) = 0 Then
                                    karikougeki = 1 : ataidflg = 0
                                    karisc = karisc + (ta1 * 2 * (5 - Knokori) * (12 - Kzennokori))
                                    Q1 = i : Q2 = n
                                Else
                                    karisc = 0 : karikougeki = 0 : ataidflg = 0
                                    karisc = karisc + (ta1 * 1 * (5 - Knokori) * (12 - Kzennokori))
                                    Pieceaite = Pieceaite : Q1 = 50 : Q2 = 50
                                End If
                            Else
                                karikougeki = 0 : ataidflg = 0
                                karisc = 0 : Pieceaite = 50 : Q1 = 50 : Q2 = 50
                            End If
                        ElseIf i = aite Then    '盤上のコマ（機動力なし）をとる場合のルーチン
                            ' Kzennokori here counts kinds 1 to 3 because of countzennokori(1)
                            ' above.
                            If zero > 1 And ta > 0 Then '一手目で取るかつ逃げてからもう一個のコマを取れる状態
                                karikougeki = 1
                                karisc = karisc + (ta1 * (5 - Knokori) * (12 - Kzennokori))
                                Q1 = i : Q2 = n
                            ElseIf zero = 1 And ta > 0 And stpp = 1 Then    '一手目->二手目のコマ取りで取る。２手目取れねえやんけ
                                If (PieceB Mod 4) * (PieceB Mod 6) = 0 And (PieceAbox(i, n) Mod 4) * (PieceAbox(i, n) Mod 6) = 0 And ((PieceB - PieceAbox(i, n)) ^ 2 - 16) * ((PieceB - PieceAbox(i, n)) ^ 2 - 36) = 0 Then
                                    karikougeki = 1
                                    karisc = karisc + (ta1 * 2 * (5 - Knokori) * (12 - Kzennokori))
                                    Q1 = i : Q2 = n
                                Else
                                    karisc = 0 : karikougeki = 0 : ataidflg = 0 : karisc = 0 : Pieceaite = Pieceaite : Q1 = 50 : Q2 = 50
                                End If
                            Else
                                karikougeki = 0 : karisc = 0 : Pieceaite = 50 : Q1 = 50 : Q2 = 50
                            End If
                            If Level > 1 Then
                                ' The bonus grows as the two squares get closer; for example,
                                ' PieceB 12 (row 2, column 2) and target 18 (row 3, column 3) give
                                ' (25 − 1) × 2 + 2 × (25 − 1) = 96.
                                karisc = karisc + (((25 - (((PieceAbox(i, n) \ 5) - (PieceB \ 5)) ^ 2)) * 2) + (2 * (25 - (((PieceAbox(i, n) Mod 5) - (PieceB Mod 5)) ^ 2))))
                            End If
                        End If
                    End If
                    ' A strict greater-than keeps the first of equal scores, and a score of zero
                    ' or less never replaces the starting 0, so kougeki, QA and QB then keep their
                    ' earlier values.
                    If karisc > karimaxscore Then                'ピースBの特定の升への移動した場合の点数が、仮声の点数の中での最高点を超える場合、
                        PieceB = PieceB                                '移動先のピースをBにする
                        karimaxscore = karisc                    'BをMaxスコアにする
                        kougeki = karikougeki                               '攻撃可能フラグ更新！
                        QA = Q1            'A側のI番号　ここで捕捉しない
                        QB = Q2            'A側のI番号　ここで捕捉しない
                    End If
                End If
            Next
        Next
        '機動力のあるコマの動き先の点数化
        If KindA(PieceB) = 18 Then
            ' For example, with PieceB 12, PieceAbox(0, 0) 7 and karisc 0: (20 − 1) × 2 + 2 × (20
            ' − 0) = 78; both branches use the same formula.
            kenseiten = karisc + ((20 - (((PieceAbox(0, 0) \ 5) - (PieceB \ 5)) ^ 2)) * 2) + (2 * (20 - (((PieceAbox(0, 0) Mod 5) - (PieceB Mod 5)) ^ 2)))
        Else
            kenseiten = karisc + ((20 - (((PieceAbox(0, 0) \ 5) - (PieceB \ 5)) ^ 2)) * 2) + (2 * (20 - (((PieceAbox(0, 0) Mod 5) - (PieceB Mod 5)) ^ 2)))
        End If
    End Sub

    ''' <summary>
    ''' Sets Knokori to the number of squares holding kind N, or 0 when there are none.
    ''' </summary>
    Private Sub countnokori(ByVal N As Integer)
        Dim i As Integer
        Knokori = 0
        For i = 0 To 24
            If KindA(i) = N Then Knokori = Knokori + 1
        Next
    End Sub

    ''' <summary>
    ''' Counts kinds N, N + 1 and N + 2, so an argument of 1 covers 1–3 and 11 covers 11–13; kinds 8
    ''' and 18 are not counted for either.
    ''' </summary>
    Private Sub countzennokori(ByVal N As Integer)
        Dim i As Integer
        Kzennokori = 0
        For i = 0 To 24
            If KindA(i) = N Or KindA(i) = N + 1 Or KindA(i) = N + 2 Then Kzennokori = Kzennokori + 1
        Next
    End Sub
    ''' <summary>
    ''' Six countnokori calls in a row, so Knokori is left holding the count of kind 13.
    ''' </summary>
    Private Sub ChkResult()                             '残人数の合計をチェック
        countnokori(1) : A1 = Knokori
        countnokori(2) : B1 = Knokori
        countnokori(3) : C1 = Knokori
        countnokori(11) : A2 = Knokori
        countnokori(12) : B2 = Knokori
        countnokori(13) : C2 = Knokori
    End Sub

    '攻撃範囲チェック
    Private Sub compBA(ByVal Bpiece As Integer, ByVal Apiece As Integer)
        ' Checks whether the B kind can take the A kind: 11 takes 3, 12 takes 1, 13 takes 2, 18
        ' takes any kind below 9, and 11–13 also take 8.
        Dim Bkind As Integer = KindA(Bpiece)
        Dim Akind As Integer = KindA(Apiece)
        Select Case Bkind
            Case 11
                If Akind = 3 Or Akind = 8 Then Atcabl = 1       '攻撃可能許可
            Case 12
                If Akind = 1 Or Akind = 8 Then Atcabl = 1       '攻撃可能許可
            Case 13
                If Akind = 2 Or Akind = 8 Then Atcabl = 1       '攻撃可能許可
            Case 18
                If Akind < 9 Then Atcabl = 1       '攻撃可能許可
        End Select
    End Sub

    ''' <summary>
    ''' Same shape with the opposite pairing, 11 with 2, 12 with 3 and 13 with 1; these are the
    ''' pairs catch_piece reaches through ((PA + 1) Mod 3) + 11.
    ''' </summary>
    Private Sub compAB(ByVal Bpiece As Integer, ByVal Apiece As Integer)
        Dim Bkind As Integer = KindA(Bpiece)
        Dim Akind As Integer = KindA(Apiece)
        Select Case Bkind
            Case 11
                If Akind = 2 Or Akind = 8 Then atcdflg = 1       '攻撃可能許可
            Case 12
                If Akind = 3 Or Akind = 8 Then atcdflg = 1       '攻撃可能許可
            Case 13
                If Akind = 1 Or Akind = 8 Then atcdflg = 1       '攻撃可能許可
            Case 18
                If Akind < 9 Then atcdflg = 1       '攻撃可能許可
        End Select
    End Sub

    ''' <summary>
    ''' Sets atcflg when pieceB can attack pieceA: either directly when two or more zeros and ta
    ''' above zero, or, in the single-zero case with stpp 1, when the pair passes a diagonal or
    ''' adjacency test.
    ''' </summary>
    Private Sub BattacA(ByVal pieceB As Integer, ByVal pieceA As Integer)    'コンピュータが人間のコマを攻撃する
        chkTonari(pieceB, pieceA)                                               '相手が取れるかどうか判断する
        zero_check(pieceA)                                                      '隣がZERO何升あるか？
        atcflg = 0
        If zero > 1 And ta > 0 Then          'ダブル詰み可
            atcflg = 1
        ElseIf zero = 1 And ta > 0 And stpp = 1 Then    'ダブル詰みの場合、一手目はゼロで１手は攻撃制限のために、２手目が不能。
            ' (pieceA Mod 4) * (pieceA Mod 6) = 0 puts pieceA on the same set of ids used in
            ' kougekido: 0, 4, 6, 8, 12, 16, 18, 20, 24.
            If pieceB Mod 4 = 0 Or (pieceA Mod 4) * (pieceA Mod 6) = 0 Then         '移動コマＢが機動力を持っているコマか、移動先が飛んで行っているかの判断
                ' CInt(True) is -1, and -1 And d gives d, so the middle term squares the row
                ' difference only when the columns match. The whole test passes for a difference
                ' of 4, a vertical neighbour, or a horizontal neighbour in the same row; for
                ' example, 8 and 12 pass on the difference of 4.
                If (pieceB - pieceA) ^ 2 - 16 = 0 Or ((CInt(pieceB Mod 5 = pieceA Mod 5) And (pieceB \ 5 - pieceA \ 5)) ^ 2 = 1 Or (pieceB Mod 5 - pieceA Mod 5) ^ 2 - 1 = 0 And pieceB \ 5 = pieceA \ 5) Then
                    atcflg = 1
                End If
            ElseIf pieceB Mod 6 = 0 AndAlso ((pieceB - pieceA) ^ 2 - 36 = 0 Or ((CInt(pieceB Mod 5 = pieceA Mod 5) And (pieceB \ 5 - pieceA \ 5)) ^ 2 = 1 Or (pieceB Mod 5 - pieceA Mod 5) ^ 2 - 1 = 0 And pieceB \ 5 = pieceA \ 5)) Then
                atcflg = 1
            End If
        End If
    End Sub

#End Region

End Class
