Imports System.ComponentModel
Imports System.IO
Imports System.Linq

''' <summary>
''' Exports go through the main window or straight through frmProgress, and the written files, the
''' dialog texts and the log are checked.
''' </summary>
Public Class ExportTests
    Inherits UiTest

    Private Const NO_FILTER As String = "フィルターなしでエクスポートしますか。" + vbLf + "出力対象が多い場合は、処理に時間がかかります。"

    ''' <summary>The main window in trial mode (column 1, Function) on alias, exporting to OutputFolder.</summary>
    Private Function TrialMain([alias] As String) As frmMain
        ' Trial mode allows only connection column 1 and Function, so an alias and a path are all
        ' that is left to set.
        Dim main = ShowMain()
        main.cmbCon1.Text = [alias]
        main.txtPath.Text = OutputFolder
        Return main
    End Function

    ''' <summary>Runs ExportLogic in frmProgress as btnExport_Click joins them.</summary>
    Private Function Export(aliases As String(), kinds As String(), table As Boolean, view As Boolean, inFilter As String, outFilter As String) As DialogResult
        Using New frmMain
            Dim dto As New InputDto With {.Table = table, .View = view, .InFilter = inFilter, .OutFilter = outFilter, .PathName = OutputFolder}
            ' Every alias is marked as a target, so each one is exported.
            dto.HostInfoList = aliases.Select(Function(a) New InputDto.HostInfo With {.HostName = a, .IsTarget = True}).ToList()
            dto.ObjectNameList = kinds.ToList()
            Dim logic As New ExportLogic
            Using pro As New frmProgress("エクスポートしています。", New DoWorkEventHandler(AddressOf logic.StartExport), dto)
                Return pro.ShowDialog()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The paths are made relative with / separators and sorted by ordinal, so the expected lists
    ''' read the same on any platform. Length + 1 drops the separator after OutputFolder.
    ''' </summary>
    Private Function Written() As String()
        If Not Directory.Exists(OutputFolder) Then Return {}
        Return Directory.GetFiles(OutputFolder, "*", SearchOption.AllDirectories).
            Select(Function(f) f.Substring(OutputFolder.Length + 1).Replace(Path.DirectorySeparatorChar, "/"c)).
            OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    <Test>
    Public Sub ExportWritesTheDdlOfTheCheckedKindAndLogsIt()
        AddConnection("dev", "oe_test1")
        Using main = TrialMain("dev")
            ' The answers are taken in order by the dialogs that accept them, and Seen must then
            ' hold exactly the four texts below.
            Dialogs.Queue("Yes")
            Dialogs.Queue("OK")
            Dialogs.Queue("OK")
            main.btnExport.PerformClick()
        End Using
        CollectionAssert.AreEqual({"登録しますか。", NO_FILTER,
                                   "前回エクスポートしたファイルは上書きされます。" + vbLf + "よろしいですか。", "エクスポートが完了しました。"}, Dialogs.Seen)
        ' In trial mode only the Function kind is exported, so oe_test1 yields one file.
        CollectionAssert.AreEqual({"dev/FUNCTION/GET_NAME.sql"}, Written())
        Assert.AreEqual("FUNCTION get_name(p_id NUMBER) RETURN VARCHAR2 IS" + vbLf + "BEGIN RETURN 'A'; END;",
                        File.ReadAllText(Path.Combine(OutputFolder, "dev", "FUNCTION", "GET_NAME.sql")))
        ' The log holds the alias header, then one line of kind and name for each object written.
        StringAssert.Contains("[dev]" + Environment.NewLine + "FUNCTION GET_NAME" + Environment.NewLine, frmLog.txtLog.Text)
    End Sub

    <Test>
    Public Sub ExportReadsEveryConnectionAndTableAndViewBesideThePlsqlKinds()
        AddConnection("dev", "oe_test1")
        AddConnection("test", "oe_test2")
        ' Each alias yields the same four files, and the ordinal sort puts every dev file before
        ' every test file.
        Assert.AreEqual(DialogResult.OK, Export({"dev", "test"}, {"PACKAGE BODY"}, True, True, "", ""))
        Dim perAlias = {"PACKAGE BODY/EMP_PKG.sql", "TABLE/DEPT.sql", "TABLE/EMP.sql", "VIEW/EMP_V.sql"}
        CollectionAssert.AreEqual(perAlias.Select(Function(f) "dev/" + f).Concat(perAlias.Select(Function(f) "test/" + f)), Written())
        Assert.AreEqual("PACKAGE BODY emp_pkg IS PROCEDURE hire IS BEGIN NULL; END;" + vbLf + "END;",
                        File.ReadAllText(Path.Combine(OutputFolder, "dev", "PACKAGE BODY", "EMP_PKG.sql")))
        StringAssert.Contains("SALARY NUMERIC", File.ReadAllText(Path.Combine(OutputFolder, "test", "TABLE", "EMP.sql")))
        ' The folder is cleared so that Written sees only the next run.
        Directory.Delete(OutputFolder, True)
        Assert.AreEqual(DialogResult.OK, Export({"dev"}, {"FUNCTION", "PACKAGE"}, False, False, "", ""))
        CollectionAssert.AreEqual({"dev/FUNCTION/GET_NAME.sql", "dev/PACKAGE/EMP_PKG.sql"}, Written())
    End Sub

    <Test>
    Public Sub IncludeAndExcludeFiltersEachNarrowTheObjects()
        AddConnection("dev", "oe_test1")
        ' ^EMP keeps the names that start with EMP, so DEPT is left out.
        Assert.AreEqual(DialogResult.OK, Export({"dev"}, {"PACKAGE"}, True, True, "^EMP", ""))
        CollectionAssert.AreEqual({"dev/PACKAGE/EMP_PKG.sql", "dev/TABLE/EMP.sql", "dev/VIEW/EMP_V.sql"}, Written())
        Directory.Delete(OutputFolder, True)
        ' _(V|PKG)$ drops EMP_V and EMP_PKG. That removes the package's only object, so no PACKAGE
        ' folder is made.
        Assert.AreEqual(DialogResult.OK, Export({"dev"}, {"PACKAGE"}, True, True, "", "_(V|PKG)$"))
        CollectionAssert.AreEqual({"dev/TABLE/DEPT.sql", "dev/TABLE/EMP.sql"}, Written())
    End Sub

    <Test>
    Public Sub CancelStopsALongExport()
        AddConnection("many", "oe_many")
        Using main = TrialMain("many")
            Dialogs.Queue("Yes")
            Dialogs.Queue("OK")
            ' The キャンセル answer clicks the progress dialog's cancel button, and the last message
            ' must be the cancellation notice.
            Dialogs.Queue("キャンセル")
            Dialogs.Queue("OK")
            main.btnExport.PerformClick()
        End Using
        Assert.AreEqual("キャンセルされました。", Dialogs.Seen.Last())
        ' A count under 20000 files is taken as proof that the export stopped early.
        Assert.Less(Written().Length, 20000)
    End Sub

    <Test>
    Public Sub AnExportOfTwoConnectionsStartsWinmergeOnTheirFolders()
        ' winmerge.exe, first on PATH, keeps the arguments it receives.
        Dim bin As String = OutputFolder + "-bin"
        Dim received As String = Path.Combine(bin, "arguments")
        If Directory.Exists(bin) Then Directory.Delete(bin, True)
        Directory.CreateDirectory(bin)
        ' A shell script named winmerge.exe writes each argument it gets on its own line, and
        ' chmod makes it runnable.
        File.WriteAllText(Path.Combine(bin, "winmerge.exe"), "#!/bin/sh" + vbLf + "printf '%s\n' ""$@"" > """ + received + """" + vbLf)
        Process.Start("chmod", "+x " + Path.Combine(bin, "winmerge.exe")).WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' bin goes first on PATH so this script is found. The Finally block restores PATH even if
        ' the test fails.
        Environment.SetEnvironmentVariable("PATH", bin + Path.PathSeparator + searchPath)
        Try
            AddConnection("dev", "oe_test1")
            AddConnection("test", "oe_test2")
            ' The first character of "10" is the flag that winmerge.exe is started after an
            ' export.
            My.Settings.Winmerge = "10"
            My.Settings.Save()
            Using main = TrialMain("dev")
                ' Behind the licence check: a second connection column checked, as a licensed user may.
                main.chkCon2.Checked = True
                main.cmbCon2.Text = "test"
                Dialogs.Queue("Yes")
                Dialogs.Queue("OK")
                Dialogs.Queue("OK")
                main.btnExport.PerformClick()
                ' The test waits for three lines, since the process runs on its own after the
                ' export dialog closes.
                WaitFor(Function() File.Exists(received) AndAlso File.ReadAllLines(received).Length = 3)
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
        Assert.AreEqual("エクスポートが完了しました。", Dialogs.Seen.Last())
        ' The folders are joined with a backslash on every platform.
        CollectionAssert.AreEqual({"/r", OutputFolder + "\dev", OutputFolder + "\test"}, File.ReadAllLines(received))
    End Sub

    <Test>
    Public Sub ARefusingDatabaseEndsInAnErrorWithTheCauseLogged()
        ' The alias is saved with a wrong password, so opening the connection fails inside the
        ' worker.
        AddConnection("bad", "oe_test1", "wrong")
        Using main = TrialMain("bad")
            Dialogs.Queue("Yes")
            Dialogs.Queue("OK")
            Dialogs.Queue("OK")
            main.btnExport.PerformClick()
        End Using
        Assert.AreEqual("エラーを対処し、再度実行して下さい。", Dialogs.Seen.Last())
        ' frmProgress writes the exception message to the log, so the database's own error text is
        ' shown there.
        StringAssert.Contains("password authentication failed", frmLog.txtLog.Text)
    End Sub

    <Test>
    Public Sub InputChecksStopTheExport()
        AddConnection("dev", "oe_test1")
        ' Each click stops at one check: empty alias, no connection checked, no object kind, empty
        ' path, and then No on the no-filter question. Written must stay empty.
        Using main = TrialMain("")
            Dialogs.Queue("OK")
            main.btnExport.PerformClick()
            main.chkCon1.Checked = False
            Dialogs.Queue("OK")
            main.btnExport.PerformClick()
            main.chkCon1.Checked = True
            main.cmbCon1.Text = "dev"
            main.chkObject1.Checked = False
            Dialogs.Queue("OK")
            main.btnExport.PerformClick()
            main.chkObject1.Checked = True
            main.txtPath.Text = ""
            Dialogs.Queue("OK")
            main.btnExport.PerformClick()
            main.txtPath.Text = OutputFolder
            Dialogs.Queue("No")
            main.btnExport.PerformClick()
        End Using
        CollectionAssert.AreEqual({"登録しますか。", "ホスト名を入力して下さい。", "出力するDBを選択して下さい。",
                                   "オブジェクトを選択して下さい。", "出力先を入力して下さい。", NO_FILTER}, Dialogs.Seen)
        Assert.IsEmpty(Written())
    End Sub

End Class
