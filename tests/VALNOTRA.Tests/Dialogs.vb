Imports System.Reflection

''' <summary>
''' Answers the modal windows a job opens (the program's dialogs and its MessageBoxes) from a timer
''' that ticks inside their message loop, and keeps the text of every MessageBox it answered.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly Clock As New Timer With {.Interval = 50}
    Private ReadOnly Answer As Action(Of Form)
    Private ReadOnly Answered As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)

    ''' <param name="answer">Called once for each modal window; a MessageBox is answered by the
    ''' DialogResult the call sets on it, or OK/Yes when it sets none.</param>
    Public Sub New(ByVal answer As Action(Of Form))
        Me.Answer = answer
        AddHandler Clock.Tick, AddressOf Tick
        Clock.Start()
    End Sub

    Public Shared Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Public Shared Function MessageOf(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return CStr(field.GetValue(f))
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse Answered.Contains(f) Then Continue For
            Answered.Add(f)
            If IsMessageBox(f) Then
                Messages.Add(f.Text & " | " & MessageOf(f))
                Answer(f)
                If f.DialogResult = DialogResult.None Then f.DialogResult = If(MessageOf(f).Contains("?"), DialogResult.Yes, DialogResult.OK)
            Else
                ' Run outside the tick, so that the timer answers the windows this one opens.
                Dim form As Form = f
                f.BeginInvoke(New MethodInvoker(Sub() Answer(form)))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Stop()
        Clock.Dispose()
    End Sub
End Class
