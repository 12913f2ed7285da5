Imports System.Reflection

''' <summary>
''' Reaches Form1's private handlers, fields and controls through reflection, as the tests need.
''' </summary>
Public Module FormAccess
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase

    ''' <summary>Creates and shows a Form1, so that its Load handler runs.</summary>
    Public Function NewForm() As ThreeStepGame.Form1
        Dim f As New ThreeStepGame.Form1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function GetValue(f As Object, name As String) As Object
        Dim fi = f.GetType().GetField(name, Flags)
        If fi IsNot Nothing Then Return fi.GetValue(f)
        Return f.GetType().GetProperty(name, Flags).GetValue(f)
    End Function

    Public Sub SetValue(f As Object, name As String, value As Object)
        Dim fi = f.GetType().GetField(name, Flags)
        If fi IsNot Nothing Then
            fi.SetValue(f, value)
        Else
            f.GetType().GetProperty(name, Flags).SetValue(f, value)
        End If
    End Sub

    Public Function CallMethod(f As Object, name As String, ParamArray args() As Object) As Object
        Try
            Return f.GetType().GetMethod(name, Flags).Invoke(f, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Runs a mouse-down handler as a left click on the given control would.</summary>
    Public Sub MouseDown(f As Object, handler As String, sender As Object)
        CallMethod(f, handler, sender, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Public Sub StartGame(f As Object)
        MouseDown(f, "btnSTART_MouseDown", GetValue(f, "btnSTART"))
    End Sub

    Public Sub ClickSquare(f As Object, square As Integer)
        MouseDown(f, "PicBox0_MouseDown", GetValue(f, "PicBox" & square))
    End Sub

    ''' <summary>Empties the board, puts the given kinds on the given squares and rebuilds the piece tables.</summary>
    Public Sub SetBoard(f As Object, ParamArray squareKind() As Integer)
        Dim kind As Integer() = GetValue(f, "KindA")
        Array.Clear(kind, 0, kind.Length)
        For i = 0 To squareKind.Length - 1 Step 2
            kind(squareKind(i)) = squareKind(i + 1)
        Next
        CallMethod(f, "make_Table")
    End Sub
End Module
