' Prepares the game form: on load it gathers the designer's picture boxes into indexed arrays,
' opens the default MIDI output when Windows reports one, and sets starting values for language,
' layout and counters. LastRec restores saved settings and fifteen scores from iniscore.txt in the
' working directory, where each number is stored with a fixed offset added. The three koma_narabe
' routines each fill r with ten piece kinds, copy them to KindA, and record in PieceBbox which
' index holds each kind. The fields i and j serve as loop counters for LastRec and the narabe
' routines, so they are shared state rather than locals.
Partial Public Class Form1

    Inherits System.Windows.Forms.Form


    '初期設定
    Private Declare Function midiOutGetNumDevs Lib "winmm" () As Short

    '出力デバイスのオープン関数定義
    Private Declare Function midiOutOpen Lib "winmm.dll" ( _
    ByRef LphMidiOut As Integer, _
    ByVal uDeviceID As Integer, _
     ByVal dwCallback As Integer, _
    ByVal dwInstance As Integer, _
    ByVal dwFlags As Integer) As Integer


    ''' <summary>
    ''' Output handle that midiOutOpen writes through its ByRef first argument.
    ''' </summary>
    Private hMidiOut As Integer
    ''' <summary>
    ''' Set equal to lvl once LastRec has decoded it.
    ''' </summary>
    Private Level As Integer
    ''' <summary>
    ''' Decoded by LastRec from the third stored line minus 10.
    ''' </summary>
    Private lvl As Integer
    ''' <summary>
    ''' Defaults to 1 at load; LastRec replaces it with the first stored line minus 19.
    ''' </summary>
    Private lang As Integer   '1 jp , 2 english
    ''' <summary>
    ''' Defaults to 2 at load; LastRec reads it as the second stored line minus 45.
    ''' </summary>
    Private narabe As Integer '0 aiu 1 1234 2 abc
    ''' <summary>
    ''' Starts at 0; LastRec decodes it from the fifth stored line minus 25.
    ''' </summary>
    Private Koma As Integer
    ''' <summary>
    ''' Class-level loop counters shared by LastRec and all three narabe routines, so a nested call
    ''' that loops on them would change the caller's counter.
    ''' </summary>
    Private i As Integer, j As Integer
    Private iniscore As Integer
    ''' <summary>
    ''' Shiro and Kuro are both reset to 0 in Form1_Load.
    ''' </summary>
    Private Shiro As Integer
    Private Kuro As Integer
    Private display As Integer
    ''' <summary>
    ''' File number from FreeFile, in use only between FileOpen and FileClose in LastRec.
    ''' </summary>
    Private fnum2 As Integer
    ''' <summary>
    ''' Holds each raw line read in LastRec before it is decoded.
    ''' </summary>
    Private Strbuff As String
    Private fname2 As String
    ''' <summary>
    ''' Working directory at the time LastRec runs; joined with curdir22 to form fname2.
    ''' </summary>
    Private curdir21 As String
    Private curdir22 As String

    ''' <summary>
    ''' Links the designer controls into arrays, opens the MIDI output when a device is reported,
    ''' then sets the start values.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ret1 As Short
        Dim ret2 As Integer


        'PBBox 配列
        PBox = New PictureBox(24) {}
        ' Set Link
        PBox(0) = PicBox0
        ' Index k of PBox is PicBoxk, so loops can reach each of the 25 squares by number.
        PBox(1) = PicBox1
        PBox(2) = PicBox2
        PBox(3) = PicBox3
        PBox(4) = PicBox4
        PBox(5) = PicBox5
        PBox(6) = PicBox6
        PBox(7) = PicBox7
        PBox(8) = PicBox8
        PBox(9) = PicBox9
        PBox(10) = PicBox10
        PBox(11) = PicBox11
        PBox(12) = PicBox12
        PBox(13) = PicBox13
        PBox(14) = PicBox14
        PBox(15) = PicBox15
        PBox(16) = PicBox16
        PBox(17) = PicBox17
        PBox(18) = PicBox18
        PBox(19) = PicBox19
        PBox(20) = PicBox20
        PBox(21) = PicBox21
        PBox(22) = PicBox22
        PBox(23) = PicBox23
        PBox(24) = PicBox24

        'PBBox2 配列
        PBox2 = New PictureBox(4, 4) {}
        ' Set Link
        PBox2(0, 0) = PicBox0
        ' PBox2 covers the same 25 boxes as a 5x5 grid: element (row, col) is PicBox(row*5 + col),
        ' e.g. PBox2(3, 2) is PicBox17.
        PBox2(0, 1) = PicBox1
        PBox2(0, 2) = PicBox2
        PBox2(0, 3) = PicBox3
        PBox2(0, 4) = PicBox4
        PBox2(1, 0) = PicBox5
        PBox2(1, 1) = PicBox6
        PBox2(1, 2) = PicBox7
        PBox2(1, 3) = PicBox8
        PBox2(1, 4) = PicBox9
        PBox2(2, 0) = PicBox10
        PBox2(2, 1) = PicBox11
        PBox2(2, 2) = PicBox12
        PBox2(2, 3) = PicBox13
        PBox2(2, 4) = PicBox14
        PBox2(3, 0) = PicBox15
        PBox2(3, 1) = PicBox16
        PBox2(3, 2) = PicBox17
        PBox2(3, 3) = PicBox18
        PBox2(3, 4) = PicBox19

        PBox2(4, 0) = PicBox20
        PBox2(4, 1) = PicBox21
        PBox2(4, 2) = PicBox22
        PBox2(4, 3) = PicBox23
        PBox2(4, 4) = PicBox24

        '白背景配列
        PBw = New PictureBox(24) {}
        ' Set Link
        PBw(0) = PicBackW0
        ' PBw, and PBg below, use the same 0-24 numbering as PBox.
        PBw(1) = PicBackW1
        PBw(2) = PicBackW2
        PBw(3) = PicBackW3
        PBw(4) = PicBackW4
        PBw(5) = PicBackW5
        PBw(6) = PicBackW6
        PBw(7) = PicBackW7
        PBw(8) = PicBackW8
        PBw(9) = PicBackW9
        PBw(10) = PicBackW10
        PBw(11) = PicBackW11
        PBw(12) = PicBackW12
        PBw(13) = PicBackW13
        PBw(14) = PicBackW14
        PBw(15) = PicBackW15
        PBw(16) = PicBackW16
        PBw(17) = PicBackW17
        PBw(18) = PicBackW18
        PBw(19) = PicBackW19
        PBw(20) = PicBackW20
        PBw(21) = PicBackW21
        PBw(22) = PicBackW22
        PBw(23) = PicBackW23
        PBw(24) = PicBackW24

        '緑背景配列
        PBg = New PictureBox(24) {}
        ' Set Link
        PBg(0) = PicBackG0
        PBg(1) = PicBackG1
        PBg(2) = PicBackG2
        PBg(3) = PicBackG3
        PBg(4) = PicBackG4
        PBg(5) = PicBackG5
        PBg(6) = PicBackG6
        PBg(7) = PicBackG7
        PBg(8) = PicBackG8
        PBg(9) = PicBackG9
        PBg(10) = PicBackG10
        PBg(11) = PicBackG11
        PBg(12) = PicBackG12
        PBg(13) = PicBackG13
        PBg(14) = PicBackG14
        PBg(15) = PicBackG15
        PBg(16) = PicBackG16
        PBg(17) = PicBackG17
        PBg(18) = PicBackG18
        PBg(19) = PicBackG19
        PBg(20) = PicBackG20
        PBg(21) = PicBackG21
        PBg(22) = PicBackG22
        PBg(23) = PicBackG23
        PBg(24) = PicBackG24

        ' Ten boxes indexed 0-9, the same range as KindA and r in the narabe routines.
        PABox = New PictureBox(9) {}
        ' Set 各k2win_key '
        PABox(0) = PicA0
        PABox(1) = PicA1
        PABox(2) = PicA2
        PABox(3) = PicA3
        PABox(4) = PicA4
        PABox(5) = PicA5
        PABox(6) = PicA6
        PABox(7) = PicA7
        PABox(8) = PicA8
        PABox(9) = PicA9


        PBBox = New PictureBox(9) {}
        ' Set 各コマ '
        PBBox(0) = PicB0
        PBBox(1) = PicB1
        PBBox(2) = PicB2
        PBBox(3) = PicB3
        PBBox(4) = PicB4
        PBBox(5) = PicB5
        PBBox(6) = PicB6
        PBBox(7) = PicB7
        PBBox(8) = PicB8
        PBBox(9) = PicB9

        '持ちコマ
        WLpbxA = New PictureBox(14) {}

        ' Designer names start at 1, so WLpbxA(k) is WLpboxA(k+1); VB names are not
        ' case-sensitive, so wlpboxA5 is read the same as WLpboxA5.
        WLpbxA(0) = WLpboxA1
        WLpbxA(1) = WLpboxA2
        WLpbxA(2) = WLpboxA3
        WLpbxA(3) = WLpboxA4
        WLpbxA(4) = wlpboxA5
        WLpbxA(5) = WLpboxA6
        WLpbxA(6) = WLpboxA7
        WLpbxA(7) = WLpboxA8
        WLpbxA(8) = WLpboxA9
        WLpbxA(9) = WLpboxA10
        WLpbxA(10) = WLpboxA11
        WLpbxA(11) = WLpboxA12
        WLpbxA(12) = WLpboxA13
        WLpbxA(13) = WLpboxA14
        WLpbxA(14) = WLpboxA15


        ' Same shift as WLpbxA: WLpbxB(14) is WLpboxB15.
        WLpbxB = New PictureBox(14) {}
        WLpbxB(0) = WLpboxB1
        WLpbxB(1) = WLpboxB2
        WLpbxB(2) = WLpboxB3
        WLpbxB(3) = WLpboxB4
        WLpbxB(4) = WLpboxB5
        WLpbxB(5) = WLpboxB6
        WLpbxB(6) = WLpboxB7
        WLpbxB(7) = WLpboxB8
        WLpbxB(8) = WLpboxB9
        WLpbxB(9) = WLpboxB10
        WLpbxB(10) = WLpboxB11
        WLpbxB(11) = WLpboxB12
        WLpbxB(12) = WLpboxB13
        WLpbxB(13) = WLpboxB14
        WLpbxB(14) = WLpboxB15


        ' Number of MIDI output devices Windows reports; zero means no output can be opened.
        ret1 = Form1.midiOutGetNumDevs()


        If ret1 = 0 Then
            MessageBox.Show("MIDI音源を使用できません", "デジタルピアノ", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Without a device midiOutOpen is skipped and hMidiOut stays 0; the settings below
            ' still apply.
        Else
            ' Device ID -1 selects the MIDI mapper, the system's default output; flags 0 means no
            ' callback, which is why the callback and instance arguments are 0. ret2 receives the
            ' result code, 0 on success.
            ret2 = Form1.midiOutOpen(hMidiOut, -1, 0, 0, 0)
        End If
        ' 初期設定
        RichTextBox1.Visible = False
        ' These start values apply whether or not a MIDI device opened.
        Koma = 0
        display = 0

        lang = 1
        Shiro = 0
        Kuro = 0

        narabe = 2
        ' RadioButton5 is checked and RadioButton4 cleared alongside narabe = 2.
        RadioButton4.Checked = False
        RadioButton5.Checked = True

    End Sub

    ''' <summary>
    ''' Reads iniscore.txt, whose lines must come in a fixed order: language, layout, level, sound
    ''' flag, Koma, then fifteen scores; each number is decoded by subtracting its offset.
    ''' </summary>
    Private Sub LastRec()

        fnum2 = FreeFile()  '空いているファイル番号を取得("fnum"の名前は自由)

        ' The path follows the current directory at call time, not the executable's folder; the
        ' directory is also shown in TextBox1.
        curdir21 = System.IO.Directory.GetCurrentDirectory()
        TextBox1.Text = " curdir21," + curdir21

        curdir22 = "\iniscore.txt"


        ' curdir22 begins with a backslash, so plain concatenation gives a complete file path.
        fname2 = curdir21 + curdir22


        'ファイルを読み込み専用(OpenMode.Input)で開く
        FileOpen(fnum2, fname2, OpenMode.Input)
        ' FileOpen sits before Try, so a missing file raises its error with nothing open to close;
        ' once the file is open, Finally closes it even if a later read fails, including LineInput
        ' running past the end of a short file.
        Try

            Strbuff = LineInput(fnum2)

            ' A stored 20 gives lang 1 and 21 gives 2; Val returns 0 for text with no leading
            ' number, so a blank line gives -19.
            lang = Val(Strbuff) - 19


            Strbuff = LineInput(fnum2)
            ' A stored 47 decodes to narabe 2.
            narabe = Val(Strbuff) - 45

            Strbuff = LineInput(fnum2)
            lvl = Val(Strbuff) - 10

            Level = lvl
            Strbuff = LineInput(fnum2)

            ' CBool needs True, False or a number here; 0 gives False and any other number True.
            Checksound.Checked = CBool(Strbuff)

            Strbuff = LineInput(fnum2)
            ' A stored 25 decodes to Koma 0.
            Koma = Val(Strbuff) - 25


            ' Each score is offset by its own index: Sc(0) is stored as is, and 103 on the fourth
            ' score line gives Sc(3) = 100.
            For i = 0 To 14


                Strbuff = LineInput(fnum2)
                Sc(i) = Val(Strbuff) - 1 * i
            Next


        Finally
            'ファイルを閉じる（引数は可変の為配列として定義）
            FileClose(fnum2)
        End Try


    End Sub

    ''' <summary>
    ''' Index 2 always gets kind 18 and the other nine indices get kinds 11, 12 and 13 three times
    ''' each; PieceBbox row 0 then holds the index of kind 18, and rows 1-3 hold, in ascending
    ''' order, the indices carrying 11, 12 and 13.
    ''' </summary>
    Private Sub Akoma_narabe()

        For i = 0 To 9
            r(i) = i
        Next i


        Randomize()

        ' Each of the first nine entries swaps with one at a random index 0-7, so r(0..8) stays a
        ' permutation of 0..8 and r(9) is untouched.
        For i = 0 To 8
            j = rnd.Next(8)
            Dim buff1 As Integer
            buff1 = r(i)
            r(i) = r(j)
            r(j) = buff1

        Next i

        ' Mod 3 over a permutation of 0..8 yields each of 0, 1, 2 exactly three times; values 4,
        ' 0, 7 become kinds 12, 11, 12.
        For i = 0 To 8
            r(i) = (r(i) Mod 3) + 11
        Next i

        ' The kind at index 2 moves to index 9 before index 2 is forced to 18, so the
        ' three-of-each count survives.
        r(9) = r(2)
        r(2) = 18
        For i = 0 To 9
            KindA(i) = r(i)
        Next i

        ' 50 marks an empty slot; piece indices only run 0-9, so none can be mistaken for it.
        For i = 0 To 3
            For j = 0 To 2

                PieceBbox(i, j) = 50


            Next j

        Next i

        ' Each kind takes the first empty column of its row; with three of each of 11-13, rows 1-3
        ' fill exactly.
        For i = 0 To 9
            Select Case r(i)
                Case 0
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
                    If PieceBbox(0, 0) = 50 Then
                        PieceBbox(0, 0) = i
                    End If

            End Select

        Next i

    End Sub
    ''' <summary>
    ''' The nine kinds other than 18 come in three blocks, each a permutation of 11, 12, 13 built by
    ''' shuffling only r(0..2).
    ''' </summary>
    Private Sub bkoma_narabe()

        ' Starts as 0, 1, 2 repeated three times.
        For i = 0 To 8
            r(i) = (i Mod 3)

        Next i


        Randomize()

        ' Two shuffle passes over r(0..2) with random partners 0-2; the resulting order is copied
        ' to r(3..5).
        For i = 0 To 2
            j = rnd.Next(3)
            Dim buff1 As Integer
            buff1 = r(i)
            r(i) = r(j)
            r(j) = buff1

        Next i


        For i = 0 To 2
            j = rnd.Next(3)
            Dim buff1 As Integer
            buff1 = r(i)
            r(i) = r(j)
            r(j) = buff1

        Next i

        r(3) = r(0)
        r(4) = r(1)
        r(5) = r(2)

        ' A third pass reorders r(0..2) and that order is copied to r(6..8), so r(6..8) matches
        ' r(0..2) at the copy while r(3..5) can differ.
        For i = 0 To 2
            j = rnd.Next(3)
            Dim buff1 As Integer
            buff1 = r(i)
            r(i) = r(j)
            r(j) = buff1

        Next i

        r(6) = r(0)
        r(7) = r(1)
        r(8) = r(2)


        For i = 0 To 8
            r(i) = r(i) + 11
        Next i

        ' Index 9 takes the kind from index 2, so each of 11-13 still appears three times once
        ' index 2 becomes 18.
        r(9) = r(2)
        r(2) = 18
        For i = 0 To 9
            KindA(i) = r(i)


        Next i

        For i = 0 To 3
            For j = 0 To 2

                PieceBbox(i, j) = 50


            Next j

        Next i

        For i = 0 To 9
            Select Case r(i)
                Case 0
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
                    If PieceBbox(0, 0) = 50 Then
                        PieceBbox(0, 0) = i
                    End If

            End Select

        Next i

    End Sub

    ''' <summary>
    ''' Three separate permutations of 0-2 go to indices 0, 1, 5, then 3, 4, 9, then 6, 7, 8; adding
    ''' 11 turns them into kinds 11-13, and index 2 is set to 18.
    ''' </summary>
    Private Sub ckoma_narabe()


        ' Scratch permutation, reset to 0, 1, 2 before each shuffle.
        Dim d(2) As Integer

        ' Every entry set here is later overwritten by a d value or by the 18 at index 2.
        For i = 0 To 9
            r(i) = (i Mod 3)

        Next i

        For i = 0 To 2
            d(i) = i
        Next i

        Randomize()

        For i = 0 To 2
            j = rnd.Next(3)
            Dim buff1 As Integer
            buff1 = d(i)
            d(i) = d(j)
            d(j) = buff1

        Next i
        r(0) = d(0)
        r(1) = d(1)
        r(5) = d(2)

        For i = 0 To 2
            d(i) = i
        Next i
        For i = 0 To 2
            j = rnd.Next(3)
            Dim buff1 As Integer
            buff1 = d(i)
            d(i) = d(j)
            d(j) = buff1

        Next i


        r(3) = d(0)
        r(4) = d(1)
        r(9) = d(2)

        For i = 0 To 2
            d(i) = i
        Next i
        For i = 0 To 2
            j = rnd.Next(3)
            Dim buff1 As Integer
            buff1 = d(i)
            d(i) = d(j)
            d(j) = buff1
        Next i

        r(6) = d(0)
        r(7) = d(1)
        r(8) = d(2)

        For i = 0 To 9
            r(i) = r(i) + 11

        Next i

        r(2) = 18

        ' r(0) and r(1) come from one permutation and differ, so swapping them when r(0) equals
        ' r(7) leaves r(0) different from r(7); e.g. 12, 11 against r(7)=12 becomes 11, 12.
        If r(0) = r(7) Then
            r(0) = r(1)
            r(1) = r(7)

        End If

        ' The same check for index 4 against index 7, swapping with index 3 from the same block.
        If r(4) = r(7) Then
            r(4) = r(3)
            r(3) = r(7)

        End If

        ' The swaps keep each kind at three entries, so the slot filling below fills rows 1-3
        ' exactly.
        For i = 0 To 9
            KindA(i) = r(i)

        Next i


        For i = 0 To 3
            For j = 0 To 2

                PieceBbox(i, j) = 50


            Next j

        Next i

        For i = 0 To 9
            Select Case r(i)
                Case 0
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
                    If PieceBbox(0, 0) = 50 Then
                        PieceBbox(0, 0) = i
                    End If

            End Select

        Next i

    End Sub

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Its checked state is restored from the fourth stored line by LastRec.
    ''' </summary>
    Friend WithEvents Checksound As System.Windows.Forms.CheckBox
End Class
