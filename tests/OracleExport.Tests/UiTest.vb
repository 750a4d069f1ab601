Imports System.IO
Imports System.Xml

''' <summary>
''' Each test starts with no connection in the config file, no saved settings and an empty output folder.
''' The databases are made by tests/run.sh with stubs/oracle-db.sh.
''' </summary>
Public MustInherit Class UiTest

    Protected Const USER As String = "oe_user"
    Protected Const PASSWORD As String = "oe_pass"
    Protected OutputFolder As String

    <SetUp>
    Public Sub ResetProgram()
        Dim doc As New XmlDocument
        Utill.GetDataSources(doc).RemoveAll()
        doc.SelectSingleNode("/configuration/appSettings").RemoveAll()
        doc.Save(Utill.APP_CONFIG_PATH)
        Dim saved As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), My.Application.Info.CompanyName)
        If Directory.Exists(saved) Then Directory.Delete(saved, True)
        My.Settings.Reload()
        Dialogs.Reset()
        OutputFolder = Path.Combine(Path.GetTempPath(), "oracleexport-test")
        If Directory.Exists(OutputFolder) Then Directory.Delete(OutputFolder, True)
    End Sub

    ''' <summary>Saves a connection through frmDbConfig's own 追加 (a control clicks only while shown).</summary>
    Protected Sub AddConnection([alias] As String, service As String, Optional password As String = PASSWORD)
        Using form As New frmDbConfig("new")
            Fill(form, [alias], service, password)
            form.Show()
            Dialogs.Queue("OK")
            form.btnOK.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' The main window shown as the program shows it: Cancel at the key prompt leaves it in trial
    ''' mode, since no key exists.
    ''' </summary>
    Protected Shared Function ShowMain() As frmMain
        Dim main As New frmMain
        Dialogs.Queue("Cancel")
        main.Show()
        WaitFor(Function() main.ToolStripStatusLabel1.Text <> "")
        Return main
    End Function

    Protected Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim watch = Stopwatch.StartNew()
        While Not condition() AndAlso watch.ElapsedMilliseconds < 20000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Protected Shared Sub Fill(form As frmDbConfig, [alias] As String, service As String, password As String)
        form.cmbAlias.Text = [alias]
        form.txtHost.Text = "localhost"
        form.txtPort.Text = "5432"
        form.txtService.Text = service
        form.txtUserID.Text = USER
        form.txtPassword.Text = password
    End Sub

End Class
