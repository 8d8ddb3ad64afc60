Imports System.Reflection

''' <summary>
''' Answers the modal windows that a form opens while a test drives it, so that no test hangs:
''' each message box is recorded and its first button (OK or Yes) pressed, and each other dialog is
''' handed to the next action that the test queued with OnDialog. A failure inside an action closes
''' that dialog and is thrown again when the driver is disposed.
''' </summary>
Friend Class DialogDriver
    Implements IDisposable

    Private WithEvents _timer As New Timer With {.Interval = 50}
    Private ReadOnly _handled As New HashSet(Of Form)
    Private ReadOnly _dialogActions As New Queue(Of Action(Of Form))
    Private _failure As Exception

    ''' <summary>
    ''' Caption and text of each message box, in the order they appeared.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub New()
        _timer.Start()
    End Sub

    Public Sub OnDialog(ByVal action As Action(Of Form))
        _dialogActions.Enqueue(action)
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not dialog.Modal OrElse Not dialog.Visible OrElse Not _handled.Add(dialog) Then Continue For
            If dialog.GetType().Name = "MessageBoxForm" Then
                Messages.Add(dialog.Text & ": " & CStr(Field(dialog, "msgbox_text")))
                CType(Field(dialog, "buttons"), Button())(0).PerformClick()
            ElseIf _dialogActions.Count > 0 Then
                ' Mono does not re-enter a timer's Tick, so a second timer answers what the action opens.
                Dim nested As New Timer With {.Interval = _timer.Interval}
                AddHandler nested.Tick, AddressOf Answer
                nested.Start()
                Try
                    _dialogActions.Dequeue()(dialog)
                    If dialog.Visible Then Throw New InvalidOperationException(dialog.Name & " was left open: " & String.Join(" | ", Messages))
                Catch ex As Exception
                    If _failure Is Nothing Then _failure = ex
                    dialog.Close()
                Finally
                    nested.Dispose()
                End Try
            End If
        Next
    End Sub

    Private Shared Function Field(ByVal dialog As Form, ByVal name As String) As Object
        Return dialog.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
        ' The program does not dispose its dialogs; Mono's finalizer thread would, and can crash.
        For Each dialog As Form In _handled
            dialog.Dispose()
        Next
        If _failure IsNot Nothing Then Throw New Exception("A dialog action failed.", _failure)
    End Sub
End Class
