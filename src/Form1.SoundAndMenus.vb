' A partial piece of Form1 that plays short MIDI chords, runs board-analysis helpers for the
' computer side, and handles the menus and buttons for language, level, arrangement mode, help
' text and the saving and restoring of settings and scores. The board helpers read two tables: a
' neighbour table, intNextpoint, and a piece-kind array, KindA, where 50 marks "no point". They
' hand their results back through shared fields (ptB1, ptB2, ta, zero, Stp, Nopiecepoint,
' PieceAbox) rather than return values, so order matters. make_Table must run before check_Acrown,
' and chkTonari before zeroBA_chk. Sound goes through winmm short messages, timed by a
' message-pumping wait.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region
    ''' <summary>
    ''' na and sa receive the piece kinds of the first and second shared neighbours found by
    ''' chkTonari; they keep their earlier values when no such neighbour exists.
    ''' </summary>
    Private na As Integer
    ''' <summary>
    ''' In the shown code these serve only the save handlers, holding the offset settings before
    ''' they are written out.
    ''' </summary>
    Private A, B, C, D As Integer
    ''' <summary>
    ''' m is a class-level loop counter shared by chkTonari and zero_check, so a routine looping on
    ''' m that calls either of them would have its count overwritten.
    ''' </summary>
    Private m As Integer
    Private s As Integer
    Private u As Integer
    Private sa As Integer
    Private PC As Integer
    Private PD As Integer
    Private PE As Integer
    Private PF As Integer
    Private PG As Integer
    Private score As Integer
    Private finalscore As Integer
    Private midscore As Integer
    Private maxscore As Integer
    Private domimaxscore As Integer
    Private zeroBA As Integer
    ''' <summary>
    ''' zerocount holds the running tally in zero_check; zi and zj are the loop counters of
    ''' zero_Satellite.
    ''' </summary>
    Private zerocount, zi, zj As Integer
    Private curdir1 As String
    ''' <summary>
    ''' midiOutShortMsg sends one packed MIDI message: status in the low byte, the first data byte
    ''' in the next byte, the second data byte above that.
    ''' </summary>
    Private Declare Function midiOutShortMsg Lib "winmm.dll" (ByVal hMidiOut As Integer, ByVal dwMsg As Integer) As Integer
    Private Declare Function midiOutClose Lib "winmm.dll" (ByVal hMidiOut As Integer) As Integer
    ''' <summary>
    ''' GetTickCount returns milliseconds since system start; sleep measures its waits with it.
    ''' </summary>
    Private Declare Function GetTickCount Lib "kernel32" () As Integer

    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTexthelp As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Plays a two-chord arpeggio when the sound box is checked: a major triad one octave above u,
    ''' then its first inversion, each held about 30 ms. With u = 0, midi_on adds 60, so notes 72,
    ''' 76, 79 sound, then 76, 79, 84. For the top note byte to stay a valid MIDI data value (at
    ''' most 127), u + 24 must be at most 67.
    ''' </summary>
    Private Sub sound(ByVal u As Integer)
        Dim wait As Integer
        wait = 30

        If Checksound.Checked Then
            Call midi_on(u + 12)
            Call midi_on(u + 16)
            Call midi_on(u + 19)
            Call sleep(wait)

            ' Each chord is switched off before the next starts, so the two don't overlap.
            Call midi_off(u + 12)
            Call midi_off(u + 16)
            Call midi_off(u + 19)

            Call midi_on(u + 16)
            Call midi_on(u + 19)
            Call midi_on(u + 24)
            Call sleep(wait)

            Call midi_off(u + 16)
            Call midi_off(u + 19)
            Call midi_off(u + 24)

        End If

    End Sub


    ''' <summary>
    ''' Works around the point in PieceAbox(0, 0), which make_Table fills with the first kind-8
    ''' point, so make_Table must run first; chkTonari finds the points next to both PB and that
    ''' point.
    ''' </summary>
    Private Sub check_Acrown(ByVal PB As Integer)

        Call chkTonari(PB, PieceAbox(0, 0))
        If ptB1 < 50 Then
            ' A shared neighbour becomes Stp(1) only when it is empty (kind 0). Stp(1) is never
            ' cleared in this method, so later tests read whatever it last held.
            If KindA(ptB1) = 0 Then Stp(1) = ptB1
        Else
            If ptB2 < 50 Then
                If KindA(ptB2) = 0 Then Stp(1) = ptB2
            End If
        End If

        Call zero_check(PieceAbox(0, 0))
        ' The plan is recorded only when the crown point has two or more empty neighbours and
        ' Stp(1) holds a point. Stp(2) then becomes the crown point and score is set to 2000.
        If zero > 1 Then
            If Stp(1) < 50 Then
                Stp(2) = PieceAbox(0, 0)
                score = 2000
                Call zero_Satellite(PieceAbox(0, 0))
                ' Later matches overwrite earlier ones, so Stp(3) ends as the last listed empty
                ' neighbour numbered above Stp(1); if none qualifies, Stp(3) keeps its old value.
                For u = 0 To 11
                    If Nopiecepoint(u) < 50 AndAlso (Nopiecepoint(u) - Stp(1)) > 0 Then Stp(3) = Nopiecepoint(u)
                Next u
            End If
        End If

    End Sub
    Private Sub sleep(ByVal n As Integer)
        ' API関数、GetTickCountを使用して、指定された時間、処理を止める『Sleep関数』
        Dim st As Integer

        ' Busy-waits n milliseconds. DoEvents keeps the window painting and responding, which also
        ' means other event handlers can run in the middle of the wait.
        st = GetTickCount()
        While GetTickCount() <= st + n
            Application.DoEvents()
        End While
    End Sub

    '---隣り合う点を調べる
    Private Sub chkTonari(ByVal pointB As Integer, ByVal pointA As Integer)
        ' 50 is the "no point" marker used across these helpers; real points are numbered below
        ' it.
        ptB1 = 50
        ptB2 = 50
        ta = 0

        If pointB < 50 And pointA < 50 Then
            ' intNextpoint(p, 1) holds the neighbour count of p, and entries 2 through 1 + count
            ' hold the neighbours. The first point adjacent to both goes to ptB1 and each later
            ' one overwrites ptB2. Example: neighbours 3, 7 of pointB and 7, 9, 3 of pointA give
            ' ptB1 = 3 and ptB2 = 7.
            For m = 2 To 1 + intNextpoint(pointB, 1)
                For n = 2 To 1 + intNextpoint(pointA, 1)
                    If intNextpoint(pointB, m) = intNextpoint(pointA, n) Then
                        If ptB1 = 50 Then
                            ptB1 = intNextpoint(pointB, m)
                        Else
                            ptB2 = intNextpoint(pointB, m)
                        End If
                    End If
                Next n
            Next m
        End If

        If ptB1 < 50 Then na = KindA(ptB1)
        If ptB2 < 50 Then sa = KindA(ptB2)

        ' ta ends as 0, 1 or 2: how many of the shared neighbours found are empty.
        If ptB1 < 50 AndAlso na = 0 Then ta += 1
        If ptB2 < 50 AndAlso sa = 0 Then ta += 1

    End Sub

    '---冠の周りの空きを調べる
    Private Sub zero_check(ByVal n As Integer)

        ' Counts the empty (kind 0) neighbours of n into zero; for n of 50 or more nothing runs
        ' and zero keeps its previous value.
        If n < 50 Then
            zerocount = 0
            For m = 2 To 1 + intNextpoint(n, 1)
                If KindA(intNextpoint(n, m)) = 0 Then zerocount += 1
            Next
            zero = zerocount
        End If


    End Sub

    ''' <summary>
    ''' Reads ptB1 and ptB2 from the last chkTonari call, so it must follow one. zeroBA is 1 if only
    ''' the first shared neighbour is empty and 2 whenever the second is, since that test runs last;
    ''' 0 means neither is empty.
    ''' </summary>
    Private Sub zeroBA_chk()
        zeroBA = 0
        If ptB1 < 50 Then na = KindA(ptB1)
        If ptB2 < 50 Then sa = KindA(ptB2)
        If ptB1 < 50 AndAlso KindA(ptB1) = 0 Then zeroBA = 1
        If ptB2 < 50 AndAlso KindA(ptB2) = 0 Then zeroBA = 2

    End Sub

    '---隣り合う点に相手がいるか調べる(最初の引数の点の衛星)
    Private Function Satellite_check(ByVal B As Integer, ByVal A As Integer) As Integer
        ' 1 when A is one of B's neighbours, else 50.
        Dim C As Integer = 50
        For i = 2 To 1 + intNextpoint(B, 1)
            If intNextpoint(B, i) - A = 0 Then
                C = 1
            End If
        Next i
        Return C

    End Function

    ''' <summary>
    ''' Copies A's neighbours into satellite at the same indexes they have in intNextpoint, starting
    ''' at 2. Entries past A's neighbour count are not cleared and keep values from an earlier call.
    ''' </summary>
    Private Sub Satellite_table(ByVal A As Integer)

        For i = 2 To 1 + intNextpoint(A, 1)
            satellite(i) = intNextpoint(A, i)
        Next i

    End Sub

    ''' <summary>
    ''' Lists B's empty neighbours in Nopiecepoint by position in the neighbour list, not packed: an
    ''' occupied neighbour leaves 50 in its slot. Example: neighbours 4, 5, 9 with 5 occupied give
    ''' 4, 50, 9. check_Acrown scans this list.
    ''' </summary>
    Private Sub zero_Satellite(ByVal B As Integer)
        For zi = 0 To 8
            Nopiecepoint(zi) = 50
        Next zi
        For zj = 2 To 1 + intNextpoint(B, 1)
            If KindA(intNextpoint(B, zj)) = 0 Then Nopiecepoint(zj - 2) = intNextpoint(B, zj)
        Next zj

    End Sub

    ''' <summary>
    ''' Rebuilds both 4-by-3 location tables from KindA over points 0 to 24, starting from all 50.
    ''' Row 0 column 0 takes the first point of kind 8 (A) or 18 (B). Rows 1 to 3 take up to three
    ''' points of kinds 1–3 or 11–13, in ascending point order. A fourth piece of one kind is
    ''' dropped, and other kinds, including empty, are skipped. Example: kind 2 at points 4 and 17
    ''' gives PieceAbox(2, 0) = 4, (2, 1) = 17, (2, 2) = 50.
    ''' </summary>
    Private Sub make_Table()

        For i = 0 To 3
            For j = 0 To 2
                PieceAbox(i, j) = 50
            Next
        Next
        For i = 0 To 3
            For j = 0 To 2
                PieceBbox(i, j) = 50
            Next
        Next

        For i = 0 To 24
            Select Case KindA(i)
                Case 0
                Case 1
                    If PieceAbox(1, 0) = 50 Then
                        PieceAbox(1, 0) = i
                    ElseIf PieceAbox(1, 1) = 50 Then
                        PieceAbox(1, 1) = i
                    ElseIf PieceAbox(1, 2) = 50 Then
                        PieceAbox(1, 2) = i
                    End If
                Case 2
                    If PieceAbox(2, 0) = 50 Then
                        PieceAbox(2, 0) = i
                    ElseIf PieceAbox(2, 1) = 50 Then
                        PieceAbox(2, 1) = i
                    ElseIf PieceAbox(2, 2) = 50 Then
                        PieceAbox(2, 2) = i
                    End If
                Case 3
                    If PieceAbox(3, 0) = 50 Then
                        PieceAbox(3, 0) = i
                    ElseIf PieceAbox(3, 1) = 50 Then
                        PieceAbox(3, 1) = i
                    ElseIf PieceAbox(3, 2) = 50 Then
                        PieceAbox(3, 2) = i
                    End If
                Case 8
                    If PieceAbox(0, 0) = 50 Then PieceAbox(0, 0) = i
                Case 11
                    If PieceBbox(1, 0) = 50 Then
                        PieceBbox(1, 0) = i
                    ElseIf PieceBbox(1, 1) = 50 Then
                        PieceBbox(1, 1) = i
                    ElseIf PieceBbox(1, 2) = 50 Then
                        PieceBbox(1, 2) = i
                    End If
                Case 12
                    If PieceBbox(2, 0) = 50 Then
                        PieceBbox(2, 0) = i
                    ElseIf PieceBbox(2, 1) = 50 Then
                        PieceBbox(2, 1) = i
                    ElseIf PieceBbox(2, 2) = 50 Then
                        PieceBbox(2, 2) = i
                    End If
                Case 13
                    If PieceBbox(3, 0) = 50 Then
                        PieceBbox(3, 0) = i
                    ElseIf PieceBbox(3, 1) = 50 Then
                        PieceBbox(3, 1) = i
                    ElseIf PieceBbox(3, 2) = 50 Then
                        PieceBbox(3, 2) = i
                    End If
                Case 18
                    If PieceBbox(0, 0) = 50 Then PieceBbox(0, 0) = i
            End Select
        Next

    End Sub
    Private Sub midi_on(ByVal n As Integer)
        Dim midOutMsg As Integer
        Dim res As Integer

        midOutMsg = &H73C        ' 楽器の設定（マリンバ）

        res = midiOutShortMsg(hMidiOut, midOutMsg)

        ' Note-on, channel 1: status 0x90 in the low byte, note 0x3C + n (60 + n) next, velocity
        ' 0x7F on top. Example: n = 12 gives 0x7F4890, note 72.
        midOutMsg = &H7F3C90 + n * &H100 ' 楽譜（ド）
        res = midiOutShortMsg(hMidiOut, midOutMsg)   ' 発音

    End Sub
    Private Sub btnInst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInst.Click
        Dim midOutMsg As Integer
        Dim i As Integer
        Dim res As Integer
        ' Text that is not a whole number from 0 to 127 sends nothing.
        If Not Integer.TryParse(txtInst.Text, i) OrElse i < 0 OrElse i > 127 Then Exit Sub

        ' Program change on channel 1: status 0xC0, with program i in the second byte.
        midOutMsg = &HC0 + i * &H100   '楽器の設定（グランドピアノ）
        res = midiOutShortMsg(hMidiOut, midOutMsg)

    End Sub
    Private Sub midi_off(ByVal n As Integer)
        Dim midOutMsg As Integer
        Dim res As Integer

        ' A note-on with velocity 0, which MIDI treats as note-off for the same note number
        ' midi_on used.
        midOutMsg = &H3C90 + n * &H100 ' 楽譜（ド）
        res = midiOutShortMsg(hMidiOut, midOutMsg)   ' 消音

    End Sub
    Private Sub Form1_closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim res As Integer
        ' The MIDI output handle is released when the form closes; both quit menu items reach this
        ' through Me.Close.
        res = midiOutClose(hMidiOut)

        ' FileClose with no arguments closes every file still open through FileOpen.
        FileClose()

    End Sub
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only the button becoming checked writes lvl; the handler also fires on unchecking and then
    ''' changes nothing. Setting Checked in code, as MenuItem14_Click does, runs these handlers too.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then lvl = 1
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then lvl = 2
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then lvl = 3
    End Sub

    ''' <summary>
    ''' narabe 1 comes from RadioButton4 and 2 from RadioButton5; MenuItem14_Click and the save
    ''' handlers use the same numbering.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then narabe = 1
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then narabe = 2
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        RichTexthelp.Visible = True
        RichTexthelp.Text = " "
        RichTexthelp.Text = "バージョン　0.90" & vbCrLf _
       & "本ソフトの著作権は一部の駒の図柄を除いてすべて作者に帰属します。" & vbCrLf _
       & "本ゲーム盤の意匠は登録が完了しております。 無断使用はご遠慮ください" & vbCrLf _
       & "手の形をした駒と王冠の図柄はCorel　DRAW　９　のクリップアートを利用させていただきました" & vbCrLf _
       & "その駒の図柄の著作権はCorel社が所有しています"

    End Sub

    ''' <summary>
    ''' Menu items 18, 20, 22 and 24 all just hide the shared help box.
    ''' </summary>
    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        RichTexthelp.Visible = False

    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        RichTexthelp.Visible = True
        RichTexthelp.Text = " "
        RichTexthelp.Text = "Version　0.90" & vbCrLf _
     & "All contents of this software except some piece images are author's copyright" & vbCrLf _
     & "The design registration of the board has been certificated " & vbCrLf _
     & "this product include handshaped contour piece images and crown shaped contour piece images from Corel DRAW 9 which are protected by the copyright laws of the U.S., Canada and elsewhere. Used under license."
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        RichTexthelp.Visible = False

    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        RichTexthelp.Visible = False
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        Dim curdir1, Strin, strAll1, strAll2 As String
        Dim fnum1 As Integer

        fnum1 = FreeFile()

        ' The help file is taken from the current working directory, which need not be the
        ' program's folder; the path is echoed in TextBox1.
        curdir1 = Directory.GetCurrentDirectory
        Me.TextBox1.Text = " curdir1," & curdir1
        strAll1 = "\rockpapshelp.txt"

        strAll2 = curdir1 + strAll1
        FileOpen(fnum1, strAll2, OpenMode.Input)
        'rockpapshelp.txt,rockpapsによってもbinディレクトリでそれぞれのファイルが読み込めた

        RichTexthelp.Visible = True
        RichTexthelp.Text = " "

        ' Lines are appended one at a time, each followed by CRLF, so the text starts with the
        ' single space set above and ends with a line break.
        Do Until EOF(fnum1)
            Strin = LineInput(fnum1)
            Me.RichTexthelp.Text = Me.RichTexthelp.Text + Strin + vbCrLf
        Loop
        FileClose(fnum1)
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        RichTexthelp.Visible = False
    End Sub

    ''' <summary>
    ''' Same as MenuItem23_Click but loads the Japanese help file.
    ''' </summary>
    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Dim curdir1, Strin, strAll1, strAll2 As String
        Dim fnum1 As Integer

        fnum1 = FreeFile()

        curdir1 = Directory.GetCurrentDirectory
        Me.TextBox1.Text = " curdir1," & curdir1
        strAll1 = "\将踏陣ヘルプ.txt"

        strAll2 = curdir1 + strAll1
        FileOpen(fnum1, strAll2, OpenMode.Input)
        'rockpapshelp.txt,rockpapsによってもbinディレクトリでそれぞれのファイルが読み込めた

        RichTexthelp.Visible = True
        RichTexthelp.Text = " "

        Do Until EOF(fnum1)
            Strin = LineInput(fnum1)
            Me.RichTexthelp.Text = Me.RichTexthelp.Text + Strin + vbCrLf
        Loop
        FileClose(fnum1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' lang 2 means English labels; Button3_Click sets lang 1 with Japanese ones, and
        ' MenuItem14_Click calls whichever matches lang.
        lang = 2
        Me.BtnFix1.Text = "Fix"
        Me.BtnFix2.Text = "Score Clear"
        Me.btnSTART.Text = "START"
        Me.GroupBox1.Text = "Level selection "
        Me.RadioButton1.Text = "Beginners"
        Me.RadioButton2.Text = "Junior Class"
        Me.RadioButton3.Text = "Senior Class"
        Me.Label1.Text = "Your Backyard"
        Me.Label2.Text = "PC's Backyard"
        Me.GroupBox2.Text = "Initial Arrangement"
        Me.RadioButton4.Text = "by player-self"
        Me.RadioButton5.Text = "Auto"
        Me.Checksound.Text = "Sound"

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        lang = 1
        Me.BtnFix1.Text = "確定"
        Me.BtnFix2.Text = "点数消去"
        Me.btnSTART.Text = "開始"
        Me.GroupBox1.Text = "難易度 "
        Me.RadioButton1.Text = "初級"
        Me.RadioButton2.Text = "中級"
        Me.RadioButton3.Text = "上級"
        Me.Label1.Text = "あなたの陣営"
        Me.Label2.Text = "パソコンの陣営"
        Me.GroupBox2.Text = "駒並べ選択"
        Me.RadioButton4.Text = "手並べ"
        Me.RadioButton5.Text = "自動並べ"
        Me.Checksound.Text = "サウンド"

    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        ' The screen is then rebuilt from lang, narabe, lvl and Sc. A lang, narabe or lvl outside
        ' the listed cases leaves the matching controls untouched.
        Call LastRec()

        Select Case lang
            Case 1
                Button3_Click(sender, e)
            Case 2
                Button2_Click(sender, e)
        End Select

        Select Case narabe
            Case 1
                RadioButton4.Checked = True
                RadioButton5.Checked = False
            Case 2
                RadioButton4.Checked = False
                RadioButton5.Checked = True
        End Select

        ' Level takes lvl before the buttons are set; setting them fires the CheckedChanged
        ' handlers, which write the same lvl back.
        Level = lvl

        Select Case lvl
            Case 1
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                RadioButton3.Checked = False
            Case 2
                RadioButton1.Checked = False
                RadioButton2.Checked = True
                RadioButton3.Checked = False
            Case 3
                RadioButton1.Checked = False
                RadioButton2.Checked = False
                RadioButton3.Checked = True
        End Select


        ' Each Sc entry is 0, 1 or 2: 0 clears both result images, 1 adds to Shiro and shows
        ' WCbox's image on side A, and 2 adds to Kuro with the images swapped. Shiro and Kuro are
        ' added to here, not reset.
        For i = 0 To 14
            Select Case Sc(i)
                Case 0
                    WLpbxA(i).Image = Nothing
                    WLpbxB(i).Image = Nothing
                Case 1
                    Shiro = Shiro + 1
                    WLpbxA(i).Image = WCbox.Image
                    WLpbxB(i).Image = BCbox.Image
                Case 2
                    Kuro = Kuro + 1
                    WLpbxA(i).Image = BCbox.Image
                    WLpbxB(i).Image = WCbox.Image
            End Select
        Next i

        Call final_comments()
        Exit Sub

    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click
        Call MenuItem14_Click(sender, e)
    End Sub


    Private Sub PictA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictA0.Click

    End Sub

    Private Sub MenuItem28_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        A = 19 + lang
        B = 45 + narabe
        C = 10 + lvl
        D = 25 + Koma ' koma 駒並べ　駒確認
        ' Writes the settings and the 15 Sc entries to iniscore.txt in the current directory,
        ' replacing any existing file. Each value carries a constant, so a reader must subtract
        ' it: lang 2 is written as 21, lvl 3 as 13, and Sc(i) as Sc(i) + i (Sc(3) = 1 becomes 4).
        ' The sound checkbox goes between C and D.
        fnum2 = FreeFile()
        curdir21 = Directory.GetCurrentDirectory
        Me.TextBox1.Text = " curdir21," & curdir21
        curdir22 = "\iniscore.txt"
        fname2 = curdir21 + curdir22
        FileOpen(fnum2, fname2, OpenMode.Output)
        For i = 0 To 19
            Print(fnum2, "")
        Next i
        PrintLine(fnum2, A)
        PrintLine(fnum2, B)
        PrintLine(fnum2, C)
        PrintLine(fnum2, Checksound.Checked)
        PrintLine(fnum2, D)
        For i = 0 To 14
            PrintLine(fnum2, Sc(i) + i)
        Next i
        FileClose(fnum2)

    End Sub

    ''' <summary>
    ''' Writes the same layout as MenuItem28_Click_1, so any change to the file format belongs in
    ''' both.
    ''' </summary>
    Private Sub MenuItem29_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        A = 19 + lang
        B = 45 + narabe
        C = 10 + lvl
        D = 25 + Koma ' koma 駒並べ　駒確認
        fnum2 = FreeFile()
        curdir21 = Directory.GetCurrentDirectory
        Me.TextBox1.Text = " curdir21," & curdir21
        curdir22 = "\iniscore.txt"
        fname2 = curdir21 + curdir22
        FileOpen(fnum2, fname2, OpenMode.Output)
        For i = 0 To 19
            Print(fnum2, "")
        Next i
        PrintLine(fnum2, A)
        PrintLine(fnum2, B)
        PrintLine(fnum2, C)
        PrintLine(fnum2, Checksound.Checked)
        PrintLine(fnum2, D)
        For i = 0 To 14
            PrintLine(fnum2, Sc(i) + i)
        Next i
        FileClose(fnum2)

    End Sub

    Private Sub MenuQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuQuit.Click
        ' Closing raises Closed, where Form1_closed releases the MIDI handle and open files.
        Me.Close()
    End Sub

    Private Sub MenuEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEnd.Click
        Me.Close()

    End Sub


End Class
