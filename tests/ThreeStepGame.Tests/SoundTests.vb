Public Class SoundTests
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal oldfd As Integer, ByVal newfd As Integer) As Integer
    Private Declare Function close Lib "libc" (ByVal fd As Integer) As Integer

    ''' <summary>
    ''' Runs the action with standard error sent to a file, and returns the lines the MIDI stand-in
    ''' wrote there, one short message each.
    ''' </summary>
    Private Shared Function MidiMessages(action As Action) As String()
        Dim path = IO.Path.GetTempFileName()
        Dim saved = dup(2)
        Try
            Using file As New IO.FileStream(path, IO.FileMode.Create)
                dup2(CInt(file.SafeFileHandle.DangerousGetHandle()), 2)
                Try
                    action()
                Finally
                    dup2(saved, 2)
                End Try
            End Using
            Return IO.File.ReadAllLines(path)
        Finally
            close(saved)
            IO.File.Delete(path)
        End Try
    End Function

    <Fact>
    Public Sub MovesAndTheInstrumentButtonSendMidiMessages()
        Dim f = NewForm()
        Try
            StartGame(f)
            SetBoard(f, 22, 1, 20, 8, 0, 18, 1, 11)
            CType(GetValue(f, "Checksound"), CheckBox).Checked = True
            Dim played = MidiMessages(Sub()
                                          ClickSquare(f, 22)
                                          ClickSquare(f, 17)
                                      End Sub)
            ' Picking plays key 60 + 36, stepping key 60 + 38: each a note-on, then a note-off.
            Assert.Equal({"7F6090", "006090", "7F6290", "006290"}, played.Where(Function(m) m.EndsWith("6090") Or m.EndsWith("6290")).ToArray())

            CType(GetValue(f, "txtInst"), TextBox).Text = "5"
            Dim changed = MidiMessages(Sub() CType(GetValue(f, "btnInst"), Button).PerformClick())
            Assert.Equal({"0005C0"}, changed)
            ' Text that is no program number, or one past 127, sends nothing.
            For Each entry In {"", "128"}
                CType(GetValue(f, "txtInst"), TextBox).Text = entry
                Assert.Empty(MidiMessages(Sub() CType(GetValue(f, "btnInst"), Button).PerformClick()))
            Next
        Finally
            f.Close()
        End Try
    End Sub
End Class
