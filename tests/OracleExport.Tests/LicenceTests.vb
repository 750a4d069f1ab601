''' <summary>
''' A wrong licence key, or a cancel, must leave the main window in trial mode. Trial mode must also
''' hold on the next start without a key.
''' </summary>
Public Class LicenceTests
    Inherits UiTest

    ''' <summary>
    ''' In trial mode, column 1 works, the other controls are disabled and grey, and kinds 5 and 8
    ''' are unchecked.
    ''' </summary>
    Private Shared Sub AssertTrialMode(main As frmMain)
        Assert.AreEqual("ライセンス認証をすると全機能がご利用頂けます。", main.ToolStripStatusLabel1.Text)
        Assert.IsTrue(main.cmbCon1.Enabled AndAlso main.chkObject1.Enabled)
        For Each control As Control In {main.cmbCon2, main.chkCon3, main.chkObject2, main.chkObject9, main.txtFillterOn, main.txtFillterOff}
            Assert.IsFalse(control.Enabled, control.Name)
            Assert.AreEqual(Color.Gainsboro, control.BackColor, control.Name)
        Next
        Assert.IsFalse(main.chkObject5.Checked OrElse main.chkObject8.Checked)
    End Sub

    <Test>
    Public Sub AWrongKeyOrCancelEndsInTrialMode()
        Using main As New frmMain
            ' The wrong key is typed into the key dialog's only text box, and the second OK
            ' dismisses the failure message.
            Dialogs.Queue("OK", Sub(form) Dialogs.AllControls(form).OfType(Of TextBox)().Single().Text = "wrong-key")
            Dialogs.Queue("OK")
            main.Show()
            WaitFor(Function() Dialogs.Pending = 0 AndAlso main.ToolStripStatusLabel1.Text <> "")
            CollectionAssert.AreEqual({"認証できませんでした。"}, Dialogs.Seen)
            AssertTrialMode(main)
        End Using
        Using main = ShowMain()
            AssertTrialMode(main)
        End Using
        ' After a failed key, the Winmerge setting ends as "00".
        Assert.AreEqual("00", My.Settings.Winmerge)
    End Sub

End Class
