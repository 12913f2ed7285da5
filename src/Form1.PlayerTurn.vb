' Runs the setup and placement phase of a two-sided game on a 25-cell board, then hands each
' confirmed turn to the game logic. btnSTART resets counters, the neighbour table, the history
' tables and the rack images, and either lays out the start position or builds a finished, rotated
' board at once. The player takes a piece from the A rack into the PictBox1 hand and drops it on a
' free cell from 15 to 24. At certain counts BtnFix1 answers by moving two B-rack pieces onto
' cells 0 to 9. Once Tj reaches 19 or more, BtnFix1 instead checks for a loss or a draw and calls
' go(), with flag1, Flag2 and flag3 gating which clicks take effect.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub btnSTART_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSTART.MouseDown

        RichTextBox1.Visible = False
        sleep(500)
        ' Zeroing Tj puts BtnFix1 back into its placement branch, which runs while Tj is below 19;
        ' the narabe = 2 path later overrides this with 20.
        Tj = 0

        ' Clearing Awin, Bwin and Cdrw re-enables the turn branch of BtnFix1, which does nothing
        ' while any of them is 1.
        Awin = 0
        Bwin = 0
        Cdrw = 0
        AB = 0
        st = 0

        ' The sa and sb values feed the draw test in BtnFix1, which adds sa1 to sa7 and sb0;
        ' zeroing them keeps an earlier game from counting toward a draw.
        sa0 = 0
        sa1 = 0
        sa2 = 0
        sa3 = 0
        sa4 = 0
        sa5 = 0
        sa6 = 0
        sa7 = 0
        sb0 = 0
        sb1 = 0
        sb2 = 0
        sb3 = 0
        sb4 = 0
        sb5 = 0
        sb6 = 0
        sb7 = 0

        ' Level follows lvl only while WLpboxA1 shows no image; BtnFix2 clears that box, so a
        ' changed lvl takes effect on the next start after that reset.
        If WLpboxA1.Image Is Nothing Then
            Level = lvl
        End If

        Dim i As Integer
        ' KindA holds a piece code for each of the 25 cells, 0 for empty; KindC is a copy that
        ' BtnFix1 refreshes before each automatic placement.
        For i = 0 To 24
            KindA(i) = 0
        Next i

        For i = 0 To 24
            KindC(i) = KindA(i)
        Next i


        ' Each row is one cell: column 0 is the cell's index, column 1 the number of neighbours
        ' that follow, then the neighbour indices, padded with 50. For example row 12 lists 8
        ' neighbours (6, 7, 8, 11, 13, 16, 17, 18), while row 0 lists 3 (1, 5, 6).
        intNextpoint = New Integer(,) { _
            {0, 3, 1, 5, 6, 50, 50, 50, 50, 50}, _
            {1, 3, 0, 2, 6, 50, 50, 50, 50, 50}, _
            {2, 3, 1, 3, 7, 50, 50, 50, 50, 50}, _
            {3, 3, 2, 4, 8, 50, 50, 50, 50, 50}, _
            {4, 3, 3, 8, 9, 50, 50, 50, 50, 50}, _
            {5, 3, 0, 6, 10, 50, 50, 50, 50, 50}, _
            {6, 6, 0, 1, 5, 7, 11, 12, 50, 50}, _
            {7, 4, 2, 6, 8, 12, 50, 50, 50, 50}, _
            {8, 6, 3, 4, 7, 9, 12, 13, 50, 50}, _
            {9, 3, 4, 8, 14, 50, 50, 50, 50, 50}, _
            {10, 3, 5, 11, 15, 50, 50, 50, 50, 50}, _
            {11, 4, 6, 10, 12, 16, 50, 50, 50, 50}, _
            {12, 8, 6, 7, 8, 11, 13, 16, 17, 18}, _
            {13, 4, 8, 12, 14, 18, 50, 50, 50, 50}, _
            {14, 3, 9, 13, 19, 50, 50, 50, 50, 50}, _
            {15, 3, 10, 16, 20, 50, 50, 50, 50, 50}, _
            {16, 6, 11, 12, 15, 17, 20, 21, 50, 50}, _
            {17, 4, 12, 16, 18, 22, 50, 50, 50, 50}, _
            {18, 6, 12, 13, 17, 19, 23, 24, 50, 50}, _
            {19, 3, 14, 18, 24, 50, 50, 50, 50, 50}, _
            {20, 3, 15, 16, 21, 50, 50, 50, 50, 50}, _
            {21, 3, 16, 20, 22, 50, 50, 50, 50, 50}, _
            {22, 3, 17, 21, 23, 50, 50, 50, 50, 50}, _
            {23, 3, 18, 22, 24, 50, 50, 50, 50, 50}, _
            {24, 3, 18, 19, 23, 50, 50, 50, 50, 50}}

        Dim j As Integer

        ' The table is copied element by element into intComppoint, which must already be sized at
        ' least 25 by 10.
        For i = 0 To 24
            For j = 0 To 9
                intComppoint(i, j) = intNextpoint(i, j)
            Next
        Next

        ' Filling the three history tables with 50 means that on the first turn PTfirst equals the
        ' sum of PieceAbox minus 12 × 50 = 600.
        For i = 0 To 3
            For j = 0 To 2
                PieceA1box(i, j) = 50
                PieceA2box(i, j) = 50
                PieceA3box(i, j) = 50
            Next
        Next

        ' Flag2 lets a board click reach piece_check and flag3 lets the racks hand out pieces;
        ' BtnFix1 clears both before calling go().
        Flag2 = 1

        PABox = New PictureBox() {PicA0, PicA1, PicA2, PicA3, PicA4, PicA5, PicA6, PicA7, PicA8, PicA9}
        PBBox = New PictureBox() {PicB0, PicB1, PicB2, PicB3, PicB4, PicB5, PicB6, PicB7, PicB8, PicB9}

        ' Koma = 1 selects the PictAA/PictBB image set and any other value the PictA/PictB set;
        ' both use the same grouping of slot 0, slots 1-3, 4-6 and 7-9 that the click handlers map
        ' to codes.
        If Koma = 1 Then
            For i = 1 To 3
                PABox(i).Image = PictAA1.Image
            Next
            For i = 4 To 6
                PABox(i).Image = PictAA4.Image
            Next
            For i = 7 To 9
                PABox(i).Image = PictAA7.Image
            Next
            PABox(0).Image = PictAA10.Image

            For i = 1 To 3
                PBBox(i).Image = PictBB1.Image
            Next
            For i = 4 To 6
                PBBox(i).Image = PictBB4.Image
            Next
            For i = 7 To 9
                PBBox(i).Image = PictBB7.Image
            Next
            PBBox(0).Image = PictBB10.Image
        Else
            For i = 1 To 3
                PABox(i).Image = PictA1.Image
            Next
            For i = 4 To 6
                PABox(i).Image = PictA4.Image
            Next
            For i = 7 To 9
                PABox(i).Image = PictA7.Image
            Next
            PABox(0).Image = PictA10.Image

            For i = 1 To 3
                PBBox(i).Image = PictB1.Image
            Next
            For i = 4 To 6
                PBBox(i).Image = PictB4.Image
            Next
            For i = 7 To 9
                PBBox(i).Image = PictB7.Image
            Next
            PBBox(0).Image = PictB10.Image
        End If

        flag3 = 1

        PictBox1.Image = Nothing

        paint_white()
        ' The welcome text shows only while display is 0; it becomes 1 at the end of this handler.
        If display = 0 Then
            Select Case lang
                Case 1
                    RichTextBox1.Text = "将踏陣へようこそ!! "
                Case 2
                    RichTextBox1.Text = " Welcome to the RODEO BOARD!!"
            End Select

            RichTextBox1.Visible = True
            sleep(1000)
            RichTextBox1.Visible = False
        End If
        ' With narabe = 2 the board is set up at once instead of being built by placements, and Tj
        ' ends at 20 so BtnFix1 goes straight to turn play.
        If narabe = 2 Then


            For i = 0 To 24
                PBox(i).Refresh()
            Next i
            paint_white()
            If lvl = 1 Then
                Akoma_narabe()
            Else
                bkoma_narabe()
            End If


            Dim l As Integer
            l = 10


            ' The layout is turned half a turn: cell i takes what was at cell 24 - i, and a
            ' nonzero code drops by 10, turning the B codes 11 to 18 into the A codes 1 to 8. For
            ' example code 11 at cell 20 becomes code 1 at cell 4.
            For i = 0 To 24
                If KindA(24 - i) = 0 Then
                    KindB(i) = 0
                Else
                    KindB(i) = KindA(24 - i) - 10
                End If
            Next i

            For i = 0 To 24
                KindA(i) = KindB(i)
            Next i

            ' This second layout call works on the rotated KindA, and unlike the first call it
            ' also handles lvl = 3.
            If lvl = 1 Then
                Akoma_narabe()
            ElseIf lvl = 2 Then
                bkoma_narabe()
            ElseIf lvl = 3 Then
                ckoma_narabe()
            End If

            make_Table()


            For i = 0 To 24
                KindB(i) = KindA(i)

            Next i


            For i = 0 To 24
                KindA(i) = KindB(i)
            Next i


            DrawBoard()

            sleep(l)
            make_Table()


            ' All twenty rack boxes are set to Nothing, so in this mode no rack piece is left to
            ' pick.
            PicA0.Image = Nothing
            PicA1.Image = Nothing
            PicA2.Image = Nothing
            PicA3.Image = Nothing
            PicA4.Image = Nothing
            PicA5.Image = Nothing
            PicA6.Image = Nothing
            PicA7.Image = Nothing
            PicA8.Image = Nothing
            PicA9.Image = Nothing
            PicB0.Image = Nothing
            PicB1.Image = Nothing
            PicB2.Image = Nothing
            PicB3.Image = Nothing
            PicB4.Image = Nothing
            PicB5.Image = Nothing
            PicB6.Image = Nothing
            PicB7.Image = Nothing
            PicB8.Image = Nothing
            PicB9.Image = Nothing
            Tj = 20
        Else


            ' In this path only the layout for lvl is drawn; pieces then arrive one at a time
            ' through the rack and board clicks.
            For i = 0 To 24
                PBox(i).Refresh()
            Next i
            paint_white()
            If lvl = 1 Then
                Akoma_narabe()
            ElseIf lvl = 2 Then
                bkoma_narabe()
            ElseIf lvl = 3 Then
                ckoma_narabe()
            End If


        End If
        ' The level is logged as two list entries, the label first and then the value.
        ListBox1.Items.Add("level=")
        ListBox1.Items.Add(Level)

        display = 1
    End Sub

    ''' <summary>
    ''' Takes the clicked A-rack piece into the hand and records its code in Tg: slot 0 gives 8,
    ''' slots 1-3 give 1, 4-6 give 2 and 7-9 give 3. Piece_Arrange writes Tg into KindA when the
    ''' piece lands.
    ''' </summary>
    Private Sub PicA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicA1.Click, PicA2.Click, PicA3.Click, PicA6.Click, PicA5.Click, PicA4.Click, PicA7.Click, PicA8.Click, PicA9.Click, PicA0.Click

        If flag3 = 1 And PictBox1.Image Is Nothing Then
            Piece_moveA(sender.Tag)

            ' The slot number comes from the PictureBox Tag, so each rack box's Tag must hold its
            ' index 0 to 9.
            Select Case CInt(sender.Tag)
                Case 0
                    Tg = 8
                Case 1, 2, 3 : Tg = 1
                Case 4, 5, 6 : Tg = 2
                Case 7, 8, 9 : Tg = 3
            End Select
        End If

        ' Placement is armed only with a piece in hand. A click on an empty slot, or while the
        ' racks are inactive, leaves the next board click to the move.
        If PictBox1.Image IsNot Nothing Then flag1 = 1

        RichTextBox1.Visible = False
    End Sub


    ''' <summary>
    ''' Board cells report their index through Tag. With placement armed the click tries to drop the
    ''' hand piece there; otherwise, while Flag2 is 1, it goes to piece_check.
    ''' </summary>
    Private Sub PicBox0_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicBox0.MouseDown, PicBox1.MouseDown, PicBox2.MouseDown, PicBox3.MouseDown, PicBox4.MouseDown, PicBox5.MouseDown, PicBox6.MouseDown, PicBox7.MouseDown, PicBox8.MouseDown, PicBox9.MouseDown, PicBox10.MouseDown, PicBox11.MouseDown, PicBox12.MouseDown, PicBox13.MouseDown, PicBox14.MouseDown, PicBox15.MouseDown, PicBox17.MouseDown, PicBox18.MouseDown, PicBox19.MouseDown, PicBox20.MouseDown, PicBox21.MouseDown, PicBox22.MouseDown, PicBox23.MouseDown, PicBox24.MouseDown, PicBox16.MouseDown
        Dim wait As Integer = 800


        If flag1 = 1 Then


            Piece_Arrange(sender.Tag)


            ' A successful drop has just advanced Tj; reaching 1, 5, 9, 13 or 17 triggers the two
            ' automatic B placements at once. At 1 the pause is w, at the others 800.
            If Tj = 1 Then
                BtnFix1_MouseDown(sender, e)
                sleep(w)
            ElseIf Tj = 5 Then
                BtnFix1_MouseDown(sender, e)
                sleep(wait)
            ElseIf Tj = 9 Then
                BtnFix1_MouseDown(sender, e)
                sleep(wait)
            ElseIf Tj = 13 Then
                BtnFix1_MouseDown(sender, e)
                sleep(wait)
            ElseIf Tj = 17 Then
                BtnFix1_MouseDown(sender, e)
                sleep(wait)
            End If

        ElseIf Flag2 = 1 Then

            BtnFix1.BackColor = Color.PaleGreen

            piece_check(sender.Tag)



        End If


    End Sub

    ''' <summary>
    ''' Only sets Tg to the B codes 11, 12, 13 or 18, each 10 above the A code for the same slot
    ''' group.
    ''' </summary>
    Private Sub PicB0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicB9.Click, PicB8.Click, PicB6.Click, PicB7.Click, PicB4.Click, PicB3.Click, PicB2.Click, PicB1.Click, PicB5.Click, PicB0.Click
        ' Nothing is taken into the hand here, so a piece in hand keeps its kind and an empty hand
        ' arms no placement.
        If flag3 = 1 And PictBox1.Image Is Nothing Then

            Select Case CInt(sender.Tag)
                Case 0 : Tg = 18
                Case 1, 2, 3 : Tg = 11
                Case 4, 5, 6 : Tg = 12
                Case 7, 8, 9 : Tg = 13
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Clears all 30 WL boxes, hides both text boxes and zeroes Shiro, Kuro and Sc(0) to Sc(14).
    ''' With WLpboxA1 empty, the next btnSTART copies lvl into Level again.
    ''' </summary>
    Private Sub BtnFix2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnFix2.MouseDown
        WLpboxA1.Image = Nothing
        WLpboxB1.Image = Nothing
        WLpboxA2.Image = Nothing
        WLpboxB2.Image = Nothing
        WLpboxA3.Image = Nothing
        WLpboxB3.Image = Nothing
        WLpboxA4.Image = Nothing
        WLpboxB4.Image = Nothing
        wlpboxA5.Image = Nothing
        WLpboxB5.Image = Nothing
        WLpboxA6.Image = Nothing
        WLpboxB6.Image = Nothing
        WLpboxA7.Image = Nothing
        WLpboxB7.Image = Nothing
        WLpboxA8.Image = Nothing
        WLpboxB8.Image = Nothing
        WLpboxA9.Image = Nothing
        WLpboxB9.Image = Nothing
        WLpboxA10.Image = Nothing
        WLpboxB10.Image = Nothing
        WLpboxA11.Image = Nothing
        WLpboxB11.Image = Nothing
        WLpboxA12.Image = Nothing
        WLpboxB12.Image = Nothing
        WLpboxA13.Image = Nothing
        WLpboxB13.Image = Nothing
        WLpboxA14.Image = Nothing
        WLpboxB14.Image = Nothing
        WLpboxA15.Image = Nothing
        WLpboxB15.Image = Nothing

        RichTextBox2.Visible = False
        RichTextBox1.Visible = False

        Shiro = 0
        Kuro = 0
        For i = 0 To 14
            Sc(i) = 0
        Next
    End Sub


    ''' <summary>
    ''' The hand counts as holding a piece while PictBox1.Image is not Nothing; the emptied slot
    ''' receives PictB0.Image rather than Nothing.
    ''' </summary>
    Private Sub Piece_moveA(ByVal n As Integer)
        'たなこまPICTUREBOXから移動用のピクチャーボックスにコピー
        PictBox1.Image = PABox(n).Image

        '該当たなこまPICTUREBOX消去
        PABox(n).Image = PictB0.Image

    End Sub

    ''' <summary>
    ''' B-rack counterpart of Piece_moveA, with the same replacement image for the emptied slot.
    ''' </summary>
    Private Sub Piece_moveB(ByVal n As Integer)
        'たなこまPICTUREBOXから移動用のピクチャーボックスにコピー
        PictBox1.Image = PBBox(n).Image

        '該当たなこまPICTUREBOX消去
        PBBox(n).Image = PictB0.Image

    End Sub

    ''' <summary>
    ''' Drops the hand piece on cell n only if KindA(n) is 0 and n is 15 to 24; otherwise nothing
    ''' changes, the hand keeps its piece and flag1 stays 1, so another cell can be clicked.
    ''' </summary>
    Private Sub Piece_Arrange(ByVal n As Integer)
        If KindA(n) = 0 And n > 14 Then

            If Checksound.Checked = True Then
                ' Each cell plays its own note: cell 15 gives 24, cell 24 gives 42.
                midi_on((n - 3) * 2)
                sleep(300)
                midi_off((n - 3) * 2)
            End If

            ' The image is painted directly on the control with white made transparent and
            ' stretched to the box; drawing made this way is not kept when the control repaints,
            ' so KindA holds the board state.
            With PBox(n).CreateGraphics
                Dim temp As Bitmap = New  _
                   Bitmap(PictBox1.Image)

                temp.MakeTransparent(Color.White)
                .DrawImage( _
                   temp, 0, 0, PBox(n).Width, PBox(n).Height)
                .Dispose()

            End With

            PictBox1.Image = Nothing

            'PA変化
            Tj = Tj + 1


            ' Placement is disarmed and the cell gets the code chosen at pick-up; the board
            ' handler then tests the advanced Tj.
            flag1 = 0
            KindA(n) = Tg
        End If

    End Sub

    ''' <summary>
    ''' Paints the hand piece on cell n with no checks and clears the hand, leaving KindA and Tj
    ''' unchanged; B_place uses it for the automatic placements.
    ''' </summary>
    Private Sub Piece_BArrange(ByVal n As Integer)

        With PBox(n).CreateGraphics
            Dim temp As Bitmap = New  _
               Bitmap(PictBox1.Image)

            temp.MakeTransparent(Color.White)
            .DrawImage( _
               temp, 0, 0, PBox(n).Width, PBox(n).Height)
            .Dispose()

        End With

        PictBox1.Image = Nothing
        flag1 = 0

    End Sub


    ''' <summary>
    ''' Moves a B piece to cell n by the code already in KindA(n): 11 draws from slots 1-3, 12 from
    ''' 4-6, 13 from 7-9 and 18 from slot 0, taking the first slot whose image is not Nothing. The
    ''' code must be in KindA(n) before this runs.
    ''' </summary>
    Private Sub B_place(ByVal n As Integer)
        Dim k As Integer


        k = KindA(n)

        Select Case k
            Case 11
                If PBBox(1).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(1).Image
                    PBBox(1).Image = PictB0.Image
                ElseIf PBBox(2).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(2).Image
                    PBBox(2).Image = PictB0.Image
                ElseIf PBBox(3).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(3).Image
                    PBBox(3).Image = PictB0.Image
                End If
            Case 12
                If PBBox(4).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(4).Image
                    PBBox(4).Image = PictB0.Image
                ElseIf PBBox(5).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(5).Image
                    PBBox(5).Image = PictB0.Image
                ElseIf PBBox(6).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(6).Image
                    PBBox(6).Image = PictB0.Image
                End If
            Case 13
                If PBBox(7).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(7).Image
                    PBBox(7).Image = PictB0.Image
                ElseIf PBBox(8).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(8).Image
                    PBBox(8).Image = PictB0.Image
                ElseIf PBBox(9).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(9).Image
                    PBBox(9).Image = PictB0.Image
                End If
            Case 18
                If PBBox(0).Image Is Nothing = False Then
                    PictBox1.Image = PBBox(0).Image
                    PBBox(0).Image = PictB0.Image
                End If
        End Select

        KindA(n) = k
        sleep(200)

        Piece_BArrange(n)

    End Sub


    ''' <summary>
    ''' Below Tj 19 this places the opponent's pieces; from 19 on it confirms a turn and passes
    ''' control to go().
    ''' </summary>
    Private Sub BtnFix1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnFix1.MouseDown
        If Tj < 19 Then
            Dim Wait As Integer
            Wait = 300


            ' KindC keeps the board as it was before these placements.
            For i = 0 To 24
                KindC(i) = KindA(i)
            Next i

            ' The five cases fill cells 2, 1, 3, 0, 4, 5, 9, 6, 8, 7, each of 0 to 9 once. From Tj
            ' = 0, one drop gives 1, this adds two to reach 3, two more drops reach 5, and so on
            ' until the pair at 17 leaves Tj at 19, after which this branch is skipped. Other
            ' values below 19 only refresh KindC.
            Select Case Tj
                Case 1
                    sleep(Wait)
                    B_place(2)
                    Tj = Tj + 1
                    sleep(Wait)
                    B_place(1)
                    Tj = Tj + 1
                    BtnFix1.BackColor = Color.PaleTurquoise
                    Exit Sub
                Case 5
                    sleep(Wait)
                    B_place(3)
                    Tj = Tj + 1
                    sleep(Wait)
                    B_place(0)
                    Tj = Tj + 1
                    BtnFix1.BackColor = Color.PaleTurquoise
                    Exit Sub
                Case 9
                    sleep(Wait)
                    B_place(4)
                    Tj = Tj + 1
                    sleep(Wait)
                    B_place(5)
                    Tj = Tj + 1
                    BtnFix1.BackColor = Color.PaleTurquoise
                    Exit Sub
                Case 13
                    sleep(Wait)
                    B_place(9)
                    Tj = Tj + 1
                    sleep(Wait)
                    B_place(6)
                    Tj = Tj + 1
                    BtnFix1.BackColor = Color.PaleTurquoise
                    Exit Sub
                Case 17
                    sleep(Wait)
                    B_place(8)
                    Tj = Tj + 1
                    sleep(Wait)
                    B_place(7)
                    Tj = Tj + 1

                    BtnFix1.BackColor = Color.PaleTurquoise
                    Exit Sub

            End Select

        Else

            ' Once a win or draw flag is set, a press changes nothing but st.
            If (Awin = 1) Or (Bwin = 1) Or (Cdrw = 1) Then

            Else

                BtnFix1.BackColor = Color.LightCoral

                ' When st is 2, Drawpiece(pt1) runs first and sa1 becomes 50; otherwise sa1 is 0.
                ' sa1 is the newest entry of the draw history summed below.
                If st = 2 Then
                    Drawpiece(pt1)
                    paint_white()
                    DrawBoard()
                    sa1 = 50
                Else
                    sa1 = 0
                End If

                paint_white()
                DrawBoard()


                ' zennokorimae keeps the previous count and zennokoriima the new one from
                ' countzennokori(11), read back through Kzennokori; zendori is their difference.
                zennokorimae = zennokoriima
                countzennokori(11)
                zennokoriima = Kzennokori

                make_Table()

                Dim iroiro As Integer
                Dim hkaz As Integer
                PTfirst = 0
                PTsecd = 0
                PTthrd = 0

                ' Each PT value sums PieceAbox minus one history table over all 12 entries; only
                ' PTfirst is tested below.
                For iroiro = 0 To 3
                    For hkaz = 0 To 2
                        PTfirst = PTfirst + PieceAbox(iroiro, hkaz) - PieceA1box(iroiro, hkaz)
                        PTsecd = PTsecd + PieceAbox(iroiro, hkaz) - PieceA2box(iroiro, hkaz)
                        PTthrd = PTthrd + PieceAbox(iroiro, hkaz) - PieceA3box(iroiro, hkaz)
                    Next
                Next
                Dim zendori As Integer

                zendori = zennokorimae - zennokoriima

                ' A loss is declared when PTfirst is 0 and zendori is 0 on the same press.
                If (PTfirst = 0) And (zendori = 0) Then
                    Bwin = 1

                    Select Case lang
                        Case 1
                            RichTextBox1.Text = "身動きできませんあなたの負けです"
                        Case 2
                            RichTextBox1.Text = "You were freezed, you lost the game! "
                    End Select
                    RichTextBox1.Visible = True
                    sleep(1000)

                End If

                If Bwin = 1 Then
                    make_black()
                Else

                    countzennokori(1)

                    ' When countzennokori(1) leaves Kzennokori at 10 or more, the history tables
                    ' keep their previous contents.
                    If Kzennokori < 10 Then
                        ' The three history tables shift back one turn: A3 takes A2, A2 takes
                        ' A1, and A1 takes PieceAbox.
                        For iroiro = 0 To 3
                            For hkaz = 0 To 2
                                PieceA3box(iroiro, hkaz) = PieceA2box(iroiro, hkaz)
                                PieceA2box(iroiro, hkaz) = PieceA1box(iroiro, hkaz)
                                PieceA1box(iroiro, hkaz) = PieceAbox(iroiro, hkaz)
                            Next
                        Next
                    End If

                    ' Clearing Flag2 and flag3 stops board clicks from reaching piece_check and
                    ' the racks from handing out pieces before go() runs.
                    Flag2 = 0
                    flag3 = 0

                    bl2 = 1

                    go()

                End If

                ' sa2 to sa7 shift one place, so sa1 to sa7 hold the last seven sa1 values. Each
                ' is 0 or 50, so sa0 is at most 7 × 50 = 350 and a draw needs sb0 to add at least
                ' 350. This also runs on the press that set Bwin.
                sa7 = sa6
                sa6 = sa5
                sa5 = sa4
                sa4 = sa3
                sa3 = sa2
                sa2 = sa1
                sa0 = sa1 + sa2 + sa3 + sa4 + sa5 + sa6 + sa7
                If sa0 + sb0 = 700 Then
                    Cdrw = 1

                    Select Case lang
                        Case 1
                            RichTextBox1.Text = vbCrLf + "引き分けです"
                        Case 2
                            RichTextBox1.Text = vbCrLf + "DRAW!!!"
                    End Select

                    RichTextBox1.Visible = True
                    sleep(1000)


                End If
            End If

            ' st returns to 0 after every press in this branch, so sa1 is 50 again only if st is
            ' set to 2 before the next press.
            st = 0
        End If


    End Sub

End Class
