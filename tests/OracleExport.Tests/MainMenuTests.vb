''' <summary>
''' Checks that the folder chosen with the browse button is saved for the next start. Checks that
''' the winmerge menu item flips only the first character of the Winmerge setting. Checks that the
''' log window opens at the main form's right edge and is hidden, not disposed, when closed.
''' </summary>
Public Class MainMenuTests
    Inherits UiTest

    <Test>
    Public Sub BrowseSavesTheChosenFolderForTheNextStart()
        Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Using main = ShowMain()
            Dialogs.Queue("OK", Sub(form)
                                    Dim tree = Dialogs.AllControls(form).OfType(Of TreeView)().Single()
                                    ' The test picks the Personal node under the first root of the
                                    ' folder dialog's tree.
                                    tree.SelectedNode = tree.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "Personal")
                                End Sub)
            main.btnRef.PerformClick()
            Assert.AreEqual(home, main.txtPath.Text)
        End Using
        ' Settings are reloaded before a fresh frmMain is built, which proves the path was saved
        ' and not only held in memory.
        My.Settings.Reload()
        Using main As New frmMain
            Assert.AreEqual(home, main.txtPath.Text)
        End Using
    End Sub

    <Test>
    Public Sub WinmergeToggleFlipsTheFirstFlagAndKeepsTheSecond()
        My.Settings.Winmerge = "01"
        My.Settings.Save()
        Using main As New frmMain
            ' One click turns "01" into "11": the first character flips and the second is kept.
            main.winmergeToolStripMenuItem.PerformClick()
            Assert.AreEqual("11", My.Settings.Winmerge)
        End Using
        My.Settings.Reload()
        Using main As New frmMain
            Assert.IsTrue(main.winmergeToolStripMenuItem.Checked)
            main.winmergeToolStripMenuItem.PerformClick()
        End Using
        My.Settings.Reload()
        ' The second click turns the first flag off again, and the saved value is back to "01".
        Assert.AreEqual("01", My.Settings.Winmerge)
    End Sub

    <Test>
    Public Sub LogWindowOpensBesideTheMainFormAndOnlyHidesOnClose()
        Using main = ShowMain()
            main.logToolStripMenuItem.PerformClick()
            Assert.IsTrue(frmLog.Visible)
            ' The log window opens with its left edge on the main form's right edge, at the same
            ' top.
            Assert.AreEqual(New Point(main.Left + main.Width, main.Top), frmLog.Location)
            frmLog.Close()
            Assert.IsFalse(frmLog.Visible)
            Assert.IsFalse(frmLog.IsDisposed)
        End Using
    End Sub

End Class
