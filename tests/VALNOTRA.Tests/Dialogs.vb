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

    ''' <summary>Clicks the button of a window (such as a print dialog) that shows the text.</summary>
    Public Shared Function Click(ByVal parent As Control, ByVal text As String) As Boolean
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then
                CType(c, Button).PerformClick()
                Return True
            End If
            If Click(c, text) Then Return True
        Next
        Return False
    End Function

    ''' <summary>Answers a file dialog with a path: types it as the file name and confirms.</summary>
    Public Shared Sub ChooseFile(ByVal f As Form, ByVal path As String)
        f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = path
        ' Mono's file list makes its thumbnails on a thread that a click at once would deadlock with.
        Dim settle As Date = Now.AddSeconds(1)
        While Now < settle
            Application.DoEvents()
        End While
        If Not Click(f, "Save") Then Click(f, "Open")
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' A window shown again (the same dialog opened twice) is answered again.
        Answered.RemoveWhere(Function(f) Not f.Visible)
        Dim waiting As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.Modal AndAlso Not Answered.Contains(f)).ToList()
        ' Message boxes first: one shown while a window loads must be answered before the window is.
        Dim boxes As List(Of Form) = waiting.Where(AddressOf IsMessageBox).ToList()
        For Each f As Form In boxes
            Answered.Add(f)
            Messages.Add(f.Text & " | " & MessageOf(f))
            Answer(f)
            If f.DialogResult = DialogResult.None Then f.DialogResult = If(MessageOf(f).Contains("?"), DialogResult.Yes, DialogResult.OK)
        Next
        If boxes.Count > 0 Then Return
        For Each f As Form In waiting
            Answered.Add(f)
            ' The same window shown again at once, before a tick sees it hidden, is answered again.
            AddHandler f.VisibleChanged, Sub(o, a) If Not CType(o, Form).Visible Then Answered.Remove(CType(o, Form))
            ' Run outside the tick, so that the timer answers the windows this one opens. What the
            ' window's code throws is kept as a message and closes it, so that the test fails and
            ' does not wait.
            Dim form As Form = f
            f.BeginInvoke(New MethodInvoker(Sub()
                                                Try
                                                    Answer(form)
                                                Catch ex As Exception
                                                    Messages.Add("Exception | " & ex.Message)
                                                    form.Close()
                                                End Try
                                            End Sub))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Stop()
        Clock.Dispose()
    End Sub
End Class
