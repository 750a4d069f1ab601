Imports System.Configuration
Imports System.Linq
Imports System.Xml

''' <summary>
''' Each test drives the connection dialog or the main menus with queued answers, then reads the
''' config file to see what was saved.
''' </summary>
Public Class DbConfigTests
    Inherits UiTest

    Private Shared Function Aliases() As String()
        ' The aliases come in element order, so the comparisons also check that order.
        Return Utill.GetDataSources(New XmlDocument).ChildNodes.OfType(Of XmlElement).Select(Function(e) e.GetAttribute("alias")).ToArray()
    End Function

    Private Shared Function SavedConnection([alias] As String) As String
        Dim setting = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).AppSettings.Settings([alias])
        ' A missing alias gives Nothing, which the delete test uses to prove the setting is gone.
        Return If(setting Is Nothing, Nothing, setting.Value)
    End Function

    <Test>
    Public Sub ConnectionCheckTellsSuccessAndFailure()
        ' One OK answers each check message. The three clicks use a correct password, then a wrong
        ' one, then a service of only a space; the third expects the empty-service message, so a
        ' blank value counts as empty.
        Using form As New frmDbConfig("new")
            Fill(form, "dev", "oe_test1", PASSWORD)
            form.Show()
            Dialogs.Queue("OK")
            form.btnCon.PerformClick()
            form.txtPassword.Text = "wrong"
            Dialogs.Queue("OK")
            form.btnCon.PerformClick()
            form.txtService.Text = " "
            Dialogs.Queue("OK")
            form.btnCon.PerformClick()
        End Using
        CollectionAssert.AreEqual({"接続成功。", "接続失敗。", "サービス名を入力して下さい。"}, Dialogs.Seen)
    End Sub

    <Test>
    Public Sub AddSavesTheConnectionAndReloadsTheMainCombos()
        Using main As New frmMain
            ' The first answer fills the add dialog before clicking OK, and the second confirms
            ' the save.
            Dialogs.Queue("OK", Sub(form) Fill(CType(form, frmDbConfig), "dev", "oe_test1", PASSWORD))
            Dialogs.Queue("OK")
            main.追加ToolStripMenuItem.PerformClick()
            CollectionAssert.AreEqual({"dev"}, main.cmbCon1.Items)
            CollectionAssert.AreEqual({"dev"}, main.cmbCon3.Items)
        End Using
        CollectionAssert.AreEqual({"dev"}, Aliases())
        ' The Data Source value is quoted because it contains = characters.
        Assert.AreEqual("User Id=oe_user;Password=oe_pass;Data Source=""(DESCRIPTION=(ADDRESS=(PROTOCOL=tcp)(HOST=localhost)(PORT=5432))(CONNECT_DATA=(SERVICE_NAME=oe_test1)))""", SavedConnection("dev"))
    End Sub

    <Test>
    Public Sub AddRefusesADuplicateAliasAndAnEmptyFieldAndStaysOpen()
        AddConnection("dev", "oe_test1")
        Using main As New frmMain
            ' The duplicate alias is refused after the save is confirmed, and the dialog stays
            ' open for the next fill. The empty password is refused before any confirmation: Seen
            ' has no confirm between the duplicate message and the password message.
            Dialogs.Queue("OK", Sub(form) Fill(CType(form, frmDbConfig), "dev", "oe_test2", PASSWORD))
            Dialogs.Queue("OK")
            Dialogs.Queue("OK")
            Dialogs.Queue("OK", Sub(form) Fill(CType(form, frmDbConfig), "other", "oe_test2", ""))
            Dialogs.Queue("OK")
            Dialogs.Queue("OK", Sub(form) Fill(CType(form, frmDbConfig), "other", "oe_test2", PASSWORD))
            Dialogs.Queue("OK")
            main.追加ToolStripMenuItem.PerformClick()
            CollectionAssert.AreEqual({"dev", "other"}, main.cmbCon1.Items)
        End Using
        CollectionAssert.AreEqual({"登録しますか。", "登録しますか。", "devは既に登録されています。", "パスワードを入力して下さい。", "登録しますか。"}, Dialogs.Seen)
        ' The refused duplicate left the saved dev connection unchanged.
        StringAssert.Contains("oe_test1", SavedConnection("dev"))
    End Sub

    <Test>
    Public Sub EditFillsTheFieldsAndSavesTheChange()
        AddConnection("dev", "oe_test1")
        Using form As New frmDbConfig("update")
            form.Show()
            ' Selecting an alias fills the fields from its saved string, in the order host, port,
            ' service, user, password.
            form.cmbAlias.SelectedItem = "dev"
            CollectionAssert.AreEqual({"localhost", "5432", "oe_test1", "oe_user", "oe_pass"},
                                      {form.txtHost.Text, form.txtPort.Text, form.txtService.Text, form.txtUserID.Text, form.txtPassword.Text})
            form.txtService.Text = "oe_test2"
            Dialogs.Queue("OK")
            form.btnOK.PerformClick()
        End Using
        StringAssert.Contains("(SERVICE_NAME=oe_test2)", SavedConnection("dev"))
        ' The edit changes the existing entry and adds no alias.
        CollectionAssert.AreEqual({"dev"}, Aliases())
    End Sub

    <Test>
    Public Sub DeleteRemovesTheConnectionFromTheConfigAndTheMainCombos()
        AddConnection("dev", "oe_test1")
        AddConnection("test", "oe_test2")
        Using main As New frmMain
            ' The first answer picks dev in the delete dialog and the second confirms. The test
            ' then checks that a main combo was reloaded without dev.
            Dialogs.Queue("OK", Sub(form) CType(form, frmDbConfig).cmbAlias.SelectedItem = "dev")
            Dialogs.Queue("OK")
            main.削除ToolStripMenuItem.PerformClick()
            CollectionAssert.AreEqual({"test"}, main.cmbCon2.Items)
        End Using
        CollectionAssert.AreEqual({"test"}, Aliases())
        Assert.IsNull(SavedConnection("dev"))
    End Sub

End Class
