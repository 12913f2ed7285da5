Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls. WithEvents is what lets
    ''' methods attach to their events with a Handles clause. Assigning a new control to one of
    ''' these fields moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents PictBB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictAA1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicA0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicB0 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The PicBackW fields cover every number from 0 through 24, twenty-five in all, though they
    ''' are declared out of numeric order. Any code that builds one of these names from a number
    ''' must stay within that range.
    ''' </summary>
    Friend WithEvents PicBackW0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW24 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW20 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW15 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW19 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW23 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW22 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW21 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW16 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW17 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackW18 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The PicBackG fields cover the same 0 through 24 range as the PicBackW fields, with one field
    ''' per number.
    ''' </summary>
    Friend WithEvents PicBackG18 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG17 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG16 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG21 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG22 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG23 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG19 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG15 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG20 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG24 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBackG0 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtnFix2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly, but a long-running handler stalls the window.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' WLpboxA runs from 1 through 15 with no gaps. WLpboxA6 is declared further down, after WCbox.
    ''' </summary>
    Friend WithEvents WLpboxA1 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA2 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA4 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA3 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA8 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA7 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Visual Basic names ignore case, so this lowercase spelling is the same identifier as
    ''' WLpboxA5. No second field may use that name in any casing.
    ''' </summary>
    Friend WithEvents wlpboxA5 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA15 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA14 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA13 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA12 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA10 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA11 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA9 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WLpboxB also runs from 1 through 15 with no gaps, mirroring the A set.
    ''' </summary>
    Friend WithEvents WLpboxB15 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB14 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB13 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB12 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB10 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB11 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB9 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB8 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB7 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB6 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB5 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB4 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB3 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB2 As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxB1 As System.Windows.Forms.PictureBox
    Friend WithEvents BCbox As System.Windows.Forms.PictureBox
    Friend WithEvents WCbox As System.Windows.Forms.PictureBox
    Friend WithEvents WLpboxA6 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInst As System.Windows.Forms.TextBox
    Friend WithEvents btnInst As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Private components As System.ComponentModel.IContainer
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuQuit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEnd As System.Windows.Forms.MenuItem
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictAA0 As System.Windows.Forms.PictureBox

#End Region

End Class
