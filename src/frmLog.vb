''' <summary>
''' Log window whose text box takes lines from any thread through Invoke, and which hides rather
''' than closes when the user closes it, keeping its text.
''' </summary>
Public Class frmLog

    Public Shared Property LogInstance As frmLog

    '◆ログ書き込み
    Private Delegate Sub AppendLogDelegate(ByVal Value As String)
    Private AppendLog As AppendLogDelegate = New AppendLogDelegate(AddressOf AppendLogMethod)

    Private Sub AppendLogMethod(ByVal value As String)
        txtLog.AppendText(value & Environment.NewLine)
    End Sub

    Public Sub InvokeAppendLog(value As String)
        ' Invoke runs the append on the form's UI thread and blocks the caller until it finishes.
        Me.Invoke(AppendLog, value)
    End Sub

    Private Sub frmLog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closes for other reasons, such as application shutdown, are not cancelled.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Hide()
            e.Cancel = True
        End If
    End Sub

End Class
