Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "テレポート用変数定義"

#Region "置ける盤-白"
    ''' <summary>
    ''' In VB the number in Dim is the upper bound, not the count, so this array has 25 slots, 0 to
    ''' 24, and a loop over it runs For i = 0 To 24.
    ''' </summary>
    Dim PBox(24) As PictureBox
    Dim PABox(9) As PictureBox
    Dim PBBox(9) As PictureBox
    ''' <summary>
    ''' Holds the same 25 slots as PBox, arranged as 5 rows by 5 columns with both indices running 0
    ''' to 4.
    ''' </summary>
    Dim PBox2(4, 4) As PictureBox
    ''' <summary>
    ''' Shares PBox's bounds, so one index from 0 to 24 reaches matching slots in PBox, PBw and PBg.
    ''' </summary>
    Dim PBw(24) As PictureBox
    Dim PBg(24) As PictureBox
#End Region

#Region "４×４盤用変数"
    ''' <summary>
    ''' Upper bound 15 gives 16 slots, which is 4 × 4.
    ''' </summary>
    Dim WLpbxA(15) As PictureBox
    Dim WLpbxB(15) As PictureBox
#End Region

    ''' <summary>
    ''' Each Kind array has 25 entries, so it lines up index for index with PBox.
    ''' </summary>
    Dim KindA(24) As Integer
    Dim KindB(24) As Integer
    Dim KindC(24) As Integer
    ''' <summary>
    ''' Fields already start at 0 without an initializer, while Flag2 below is the only one here
    ''' that starts at 1.
    ''' </summary>
    Dim Tg As Integer = 0
    Dim Flag2 As Integer = 1
    Dim Tjb As Integer = 0
    Dim Tj As Integer = 0

#End Region

#Region "AI用変数"
    Dim flag1 As Integer = 0
    Dim flag3 As Integer = 0
    ''' <summary>
    ''' These three hold 14 entries, indices 0 to 13, while the five below hold 13, so a shared loop
    ''' index must stop at 12 for them.
    ''' </summary>
    Dim Tou(13) As Integer
    Dim Stp(13) As Integer
    Dim Tej(13) As Integer
    Dim Nopiecepoint(12) As Integer
    Dim firstzero(12) As Integer
    Dim secondzero(12) As Integer
    Dim thirdzero(12) As Integer
    Dim satellite(12) As Integer
    ''' <summary>
    ''' 16 entries, the same count as WLpbxA and WLpbxB.
    ''' </summary>
    Dim Sc(15) As Integer
#End Region


#Region "座標取得用変数定義"
    ''' <summary>
    ''' One Random for the form's lifetime; new time-seeded instances created in quick succession on
    ''' .NET Framework can repeat the same sequence.
    ''' </summary>
    Dim rnd As New Random()
    ''' <summary>
    ''' The array is allocated when the form is constructed and holds 25 × 25 × 25 = 15,625
    ''' integers.
    ''' </summary>
    Dim pos(24, 24, 24) As Integer
    ''' <summary>
    ''' Each Piece box array is 4 rows by 3 columns, which is 12 integers.
    ''' </summary>
    Dim PieceAbox(3, 2) As Integer
    Dim PieceBbox(3, 2) As Integer
    Dim PieceCbox(3, 2) As Integer
    ''' <summary>
    ''' 10 entries, indices 0 to 9, the same range as PABox and PBBox.
    ''' </summary>
    Dim r(9) As Integer
    Dim PieceA1box(3, 2) As Integer
    Dim PieceA2box(3, 2) As Integer
    Dim PieceA3box(3, 2) As Integer
    Dim TMR As Integer = 0
    ''' <summary>
    ''' The bounds 24 and 9 match the upper bounds of PBox and PABox, so both indices fit the ranges
    ''' of those arrays.
    ''' </summary>
    Dim intNextpoint(24, 9) As Integer
    Dim intComppoint(24, 9) As Integer


#End Region

    ''' <summary>
    ''' Until InitializeComponent runs, every WithEvents control field below is still Nothing, so
    ''' any code that touches the controls must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call sits outside the If so that the form's own cleanup still runs when
        ' components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents means any Handles clause on these fields is attached to whichever control is
    ''' assigned, and it moves to the new control if the field is reassigned.
    ''' </summary>
    Friend WithEvents PicBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox15 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Counting PicBox16, which is declared further down, PicBox0 through PicBox24 make 25
    ''' controls, the same count as PBox's slots.
    ''' </summary>
    Friend WithEvents PicBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' PicA1 to PicA9 and PicB1 to PicB9 are nine controls each, while PABox and PBBox each have
    ''' ten slots.
    ''' </summary>
    Friend WithEvents PicA1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictA10 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSTART As System.Windows.Forms.Button
    Friend WithEvents PicB9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictB0 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnFix1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBB10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBB7 As System.Windows.Forms.PictureBox

End Class
