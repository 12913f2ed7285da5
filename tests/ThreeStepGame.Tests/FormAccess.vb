Imports System.Reflection

''' <summary>
''' Reaches Form1's private handlers, fields and controls through reflection, as the tests need.
''' </summary>
Public Module FormAccess
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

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
End Module
