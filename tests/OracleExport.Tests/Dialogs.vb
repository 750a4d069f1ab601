Imports System.Linq
Imports System.Reflection

''' <summary>
''' Answers the modal dialogs that the code under test opens, in the order queued, from a timer on
''' the test's thread, and keeps the text of each message box it closed. A message box that no answer
''' fits is kept and closed with its first button, so that a test fails instead of waiting.
''' </summary>
Public Class Dialogs

    Private Class Answer
        Public Button As String
        Public Fill As Action(Of Form)
    End Class

    Private Shared ReadOnly _answers As New Queue(Of Answer)
    Public Shared ReadOnly Seen As New List(Of String)
    Private Shared WithEvents _timer As Timer

    Public Shared Sub Reset()
        _answers.Clear()
        Seen.Clear()
        If _timer Is Nothing Then
            _timer = New Timer With {.Interval = 100}
            _timer.Start()
        End If
    End Sub

    ''' <summary>Clicks the button titled button on the next dialog that has one, after fill.</summary>
    Public Shared Sub Queue(button As String, Optional fill As Action(Of Form) = Nothing)
        _answers.Enqueue(New Answer With {.Button = button, .Fill = fill})
    End Sub

    Public Shared ReadOnly Property Pending As Integer
        Get
            Return _answers.Count
        End Get
    End Property

    Private Shared Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If top Is Nothing Then Return
        Dim message As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim target As Button = Nothing
        If _answers.Count > 0 Then
            target = AllControls(top).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = _answers.Peek().Button AndAlso b.Visible)
        End If
        If target Is Nothing AndAlso message IsNot Nothing Then
            target = AllControls(top).OfType(Of Button)().First()
            Seen.Add("unanswered: ")
        ElseIf target Is Nothing Then
            Return
        Else
            Dim fill = _answers.Dequeue().Fill
            Try
                If fill IsNot Nothing Then fill(top)
            Catch ex As Exception
                Seen.Add("fill failed: " + ex.Message)
            End Try
        End If
        If message IsNot Nothing Then Seen.Add(CStr(message.GetValue(top)))
        ' Clicked after this tick has returned, since the click may open a dialog of its own.
        top.BeginInvoke(New MethodInvoker(AddressOf target.PerformClick))
    End Sub

    Public Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Class
