Imports System.ComponentModel

Public Class frmProgress

    Private _argument As Object

    ''' <summary>
    ''' Runs work on a background worker, with argument, while the dialog shows message. The dialog
    ''' closes with OK when the work ends, Cancel when it set e.Cancel, No when it threw.
    ''' </summary>
    Sub New(message As String, work As DoWorkEventHandler, argument As Object)
        InitializeComponent()
        lblMessage.Text = message
        AddHandler bgWorker.DoWork, work
        _argument = argument
    End Sub

    Private Sub frmProgress_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        bgWorker.RunWorkerAsync(_argument)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        bgWorker.CancelAsync()
    End Sub

    Private Sub bgWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            My.Application.Log.WriteException(e.Error, TraceEventType.Error, Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name)
            frmLog.LogInstance.InvokeAppendLog(e.Error.Message)
            DialogResult = DialogResult.No
        ElseIf e.Cancelled Then
            DialogResult = DialogResult.Cancel
        Else
            DialogResult = DialogResult.OK
        End If
    End Sub

End Class
