''' <summary>
''' Shows a real Main for each test and drives it the way a user's input would reach it.
''' </summary>
<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class FormTest

    Protected Form As Main

    <SetUp>
    Public Sub ShowMain()
        Form = New Main()
        Form.Show()
        Application.DoEvents()
    End Sub

    <TearDown>
    Public Sub CloseMain()
        Form.Dispose()
    End Sub

    ''' <summary>Raises an event through the control's or timer's own protected On... method.</summary>
    Protected Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>Runs the action and clicks the named button of each modal dialog it opens;
    ''' returns how many were answered.</summary>
    Protected Shared Function Answer(button As String, action As Action) As Integer
        Dim answered As Integer = 0
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                Dim found As Button = If(dialog Is Nothing, Nothing, FindButton(dialog, button))
                If found IsNot Nothing Then
                    answered += 1
                    found.PerformClick()
                End If
            End Sub
        poll.Start()
        action()
        poll.Dispose()
        Return answered
    End Function

    Private Shared Function FindButton(parent As Control, text As String) As Button
        For Each child As Control In parent.Controls
            Dim found As Button = If(TypeOf child Is Button AndAlso child.Text = text, CType(child, Button), FindButton(child, text))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function
End Class
