Imports System.Xml

Public Class StartTests
    Inherits UiTest

    <Test>
    Public Sub MainFormListsEveryAliasSortedAndRestoresSettings()
        Dim doc As New XmlDocument
        Dim sources As XmlElement = Utill.GetDataSources(doc)
        ' The aliases are added out of order and with empty descriptors, so the combos must sort
        ' the names themselves.
        For Each name In {"prod", "dev", "test"}
            Dim node As XmlElement = doc.CreateElement("dataSource")
            node.SetAttribute("alias", name)
            node.SetAttribute("descriptor", "")
            sources.AppendChild(node)
        Next
        ' The config and the settings are saved before frmMain is built, and its constructor is
        ' expected to show them.
        doc.Save(Utill.APP_CONFIG_PATH)
        My.Settings.Winmerge = "10"
        My.Settings.Outpath = "/tmp/exports"
        My.Settings.Save()

        Using main As New frmMain
            For Each combo In {main.cmbCon1, main.cmbCon2, main.cmbCon3}
                CollectionAssert.AreEqual({"dev", "prod", "test"}, combo.Items)
            Next
            Assert.IsTrue(main.winmergeToolStripMenuItem.Checked)
            Assert.AreEqual("/tmp/exports", main.txtPath.Text)
            ' The log window's shared instance is the default frmLog, and it starts hidden.
            Assert.AreSame(frmLog, frmLog.LogInstance)
            Assert.IsFalse(frmLog.Visible)
        End Using
    End Sub

    <Test>
    Public Sub VersionDialogShowsNameAndVersion()
        Dim shown As String = Nothing
        Using main As New frmMain
            Dialogs.Queue("OK", Sub(form) shown = CType(form, frmVersion).lblVersion.Text)
            main.versionToolStripMenuItem.PerformClick()
        End Using
        ' The name and version come from the running test assembly.
        Assert.AreEqual("OracleExport.Tests" + Environment.NewLine + "Version 1.0.0.0", shown)
    End Sub

End Class
