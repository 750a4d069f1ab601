Imports System.ComponentModel

Public Class AuthenticatetLogic

    ''' <summary>
    ''' The background step behind the 認証 dialog. No licence server is named, so none is called:
    ''' the key itself is compared by frmMain once the dialog has closed.
    ''' </summary>
    Public Sub StartAuth(sender As Object, e As DoWorkEventArgs)
        My.Application.Log.WriteEntry(Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name, TraceEventType.Start)
        My.Application.Log.WriteEntry(Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name, TraceEventType.Stop)
    End Sub

End Class
