' Main window that collects export settings, checks activation and runs an export for up to three
' selected connections into one output folder. The constructor restores saved settings and fills
' the three connection combos from Utill.GetDataSources, and frmMain_Shown then checks activation
' and may switch to a reduced trial layout. On export, SetToDto copies the controls into an
' InputDto, CheckInput validates it, unselected hosts and objects are removed, and
' ExportLogic.StartExport runs inside frmProgress. The two-character My.Settings "Winmerge" value
' is shared state: its first character holds the compare-after-export menu check, and its second
' records whether activation was completed.
Imports System.Xml
Imports System.ComponentModel
Imports System.Configuration
Imports System.Net.NetworkInformation
Imports System.IO

Public Class frmMain

    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        My.Settings.Reload()
        'ログフォーム生成
        frmLog.Location = New System.Drawing.Point(-1000, -1000)
        ' Showing the log form far off screen and then hiding it creates its window without it
        ' ever being seen, so log output can be written to it before the user first opens it.
        frmLog.Show()
        frmLog.Hide()
        frmLog.Location = New System.Drawing.Point(0, 0)
        frmLog.LogInstance = frmLog

        'Winmergeチェック
        Dim wmg As String = My.Settings("Winmerge")
        ' Only the first character of the "Winmerge" setting is read here; the second is the
        ' activation flag that frmMain_Shown reads.
        If wmg.Substring(0, 1) = "1" Then
            winmergeToolStripMenuItem.Checked = True
        End If
        'パス
        If Not String.IsNullOrEmpty(My.Settings("Outpath")) Then
            txtPath.Text = My.Settings("Outpath")
        Else
            txtPath.Text = ""
        End If

        '接続情報コンボボックスに追加
        Dim dom As New XmlDocument()
        ' Each child named "dataSource" adds its alias attribute to all three combos, so the
        ' combos always list the same aliases in the same order.
        Dim root = Utill.GetDataSources(dom)
        Dim xnode As XmlNode
        For Each xnode In root
            If xnode.Name = "dataSource" Then
                cmbCon1.Items.Add(xnode.Attributes.GetNamedItem("alias").Value)
                cmbCon2.Items.Add(xnode.Attributes.GetNamedItem("alias").Value)
                cmbCon3.Items.Add(xnode.Attributes.GetNamedItem("alias").Value)
            End If
        Next
    End Sub

#Region "機能実装"

    ''' <summary>
    ''' Leaves only the first connection and the first object checkbox usable. Connections 2 and 3,
    ''' object checkboxes 2 to 9 (which include chkObject8/9, read as Table/View) and both filter
    ''' boxes are disabled and greyed. The object boxes are also unchecked, so they cannot feed a
    ''' selection into the DTO.
    ''' </summary>
    Private Sub SetTrialMode()
        For Index As Integer = 2 To 3
            CType(FindControl(Me.TableLayoutPanel1, "cmbCon" & Index.ToString), ComboBox).Enabled = False
            CType(FindControl(Me.TableLayoutPanel1, "cmbCon" & Index.ToString), ComboBox).BackColor = Color.Gainsboro
            CType(FindControl(Me.TableLayoutPanel1, "chkCon" & Index.ToString), CheckBox).Enabled = False
            CType(FindControl(Me.TableLayoutPanel1, "chkCon" & Index.ToString), CheckBox).BackColor = Color.Gainsboro
        Next
        For Index As Integer = 2 To 9
            CType(FindControl(Me.TableLayoutPanel2, "chkObject" & Index.ToString), CheckBox).Checked = False
            CType(FindControl(Me.TableLayoutPanel2, "chkObject" & Index.ToString), CheckBox).Enabled = False
            CType(FindControl(Me.TableLayoutPanel2, "chkObject" & Index.ToString), CheckBox).BackColor = Color.Gainsboro
        Next
        txtFillterOn.Enabled = False
        txtFillterOff.Enabled = False
        txtFillterOn.BackColor = Color.Gainsboro
        txtFillterOff.BackColor = Color.Gainsboro
        ToolStripStatusLabel1.Text = "ライセンス認証をすると全機能がご利用頂けます。"
    End Sub

    ''' <summary>
    ''' Returns the address of the first interface that is up and is neither loopback nor tunnel, as
    ''' the hex string PhysicalAddress.ToString gives. Returns an empty string when no interface
    ''' qualifies. frmMain_Shown stores this at activation and compares it on later starts, so the
    ''' result depends on adapter order and state.
    ''' </summary>
    Private Function GetMacAdress() As String
        Dim adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        Dim adapter As NetworkInterface
        For Each adapter In adapters
            If adapter.OperationalStatus = OperationalStatus.Up AndAlso Not adapter.NetworkInterfaceType = NetworkInterfaceType.Loopback AndAlso Not adapter.NetworkInterfaceType = NetworkInterfaceType.Tunnel Then
                Dim macaddress As PhysicalAddress = adapter.GetPhysicalAddress()
                Return macaddress.ToString()
            End If
        Next
        Return String.Empty
    End Function


    ''' <summary>
    ''' Rebuilds the three combo lists after the data source list was changed. The caller passes
    ''' each combo's previous text, and source must hold at least three entries because indexes 0 to
    ''' 2 are read.
    ''' </summary>
    Private Sub ReLoadComboItems(source As List(Of String))
        Me.cmbCon1.Items.Clear()
        Me.cmbCon2.Items.Clear()
        Me.cmbCon3.Items.Clear()
        Dim dom As New XmlDocument()
        Dim root = Utill.GetDataSources(dom)
        Dim xnode As XmlNode
        For Each xnode In root
            ' Comment nodes are excluded here, and their node name also never equals "dataSource".
            If xnode.Name = "dataSource" AndAlso xnode.NodeType <> XmlNodeType.Comment Then
                cmbCon1.Items.Add(xnode.Attributes.GetNamedItem("alias").Value)
                cmbCon2.Items.Add(xnode.Attributes.GetNamedItem("alias").Value)
                cmbCon3.Items.Add(xnode.Attributes.GetNamedItem("alias").Value)
            End If
        Next
        ' Text is restored after the item lists are rebuilt, because Clear would otherwise drop
        ' the user's current choices.
        cmbCon1.Text = source.Item(0)
        cmbCon2.Text = source.Item(1)
        cmbCon3.Text = source.Item(2)
    End Sub
#End Region


#Region "入力チェック"

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure: each targeted host needs a name,
    ''' at least one host must be targeted, at least one object must be chosen, and the path must
    ''' not be empty. If both filters are empty, the user must still confirm with Yes.
    ''' </summary>
    Private Function CheckInput(dto As InputDto) As Boolean
        Dim hostFlag As Boolean
        Dim objectFlag As Boolean
        For Index As Integer = 0 To AppConst.HOST_COUNT - 1
            If dto.HostInfoList(Index).IsTarget Then
                hostFlag = True
                If String.Empty.Equals(dto.HostInfoList(Index).HostName) Then
                    ' The dialog caption shows the 1-based column, so Index 0 is reported as
                    ' column 1.
                    MessageBox.Show("ホスト名を入力して下さい。", "入力チェック(" + (Index + 1).ToString() + ")列目", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
        Next
        If Not hostFlag Then
            MessageBox.Show("出力するDBを選択して下さい。", "入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        For Index As Integer = 0 To AppConst.OBJ_COUNT - 1
            If dto.ObjectList(Index) Then
                objectFlag = True
            End If
        Next
        ' Table and View come from chkObject8/9 and count as a selection on their own.
        If dto.Table OrElse dto.View Then
            objectFlag = True
        End If
        If Not objectFlag Then
            MessageBox.Show("オブジェクトを選択して下さい。", "入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If String.Empty.Equals(dto.PathName) Then
            MessageBox.Show("出力先を入力して下さい。", "入力チェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        'フィルタ未入力チェック
        If String.Empty.Equals(dto.InFilter) AndAlso String.Empty.Equals(dto.OutFilter) Then
            Dim result As DialogResult = MessageBox.Show("フィルターなしでエクスポートしますか。" + Environment.NewLine + "出力対象が多い場合は、処理に時間がかかります。", "入力チェック", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Not (result = DialogResult.Yes) Then
                Return False
            End If
        End If
        Return True
    End Function

#End Region

#Region "DTO生成"

    ''' <summary>
    ''' Maps control number Index+1 to list slot Index, so cmbCon1/chkCon1 fill HostInfoList(0) and
    ''' chkObject1 fills ObjectList(0). Controls are looked up by name, so renaming a control in the
    ''' designer breaks this mapping.
    ''' </summary>
    Private Function SetToDto() As InputDto
        Dim dto As New InputDto
        'ホスト設定
        For Index As Integer = 0 To AppConst.HOST_COUNT - 1
            dto.HostInfoList(Index).HostName = CType(FindControl(Me.TableLayoutPanel1, "cmbCon" + (Index + 1).ToString), ComboBox).Text
            dto.HostInfoList(Index).IsTarget = CType(FindControl(Me.TableLayoutPanel1, "chkCon" + (Index + 1).ToString), CheckBox).Checked
        Next
        'オブジェクトtrue/false
        For Index As Integer = 0 To AppConst.OBJ_COUNT - 1
            dto.ObjectList(Index) = CType(FindControl(Me.TableLayoutPanel2, "chkObject" & (Index + 1).ToString), CheckBox).Checked
        Next
        dto.Table = chkObject8.Checked
        dto.View = chkObject9.Checked
        'フィルタ
        dto.InFilter = Me.txtFillterOn.Text
        dto.OutFilter = Me.txtFillterOff.Text
        'パス
        dto.PathName = Me.txtPath.Text

        Return dto
    End Function

#End Region


#Region "共通処理"
    ''' <summary>
    ''' Searches depth-first and checks a control's descendants before the control's own name,
    ''' returning the first match. Returns Nothing when no control has the name, and the callers
    ''' cast the result without checking for that.
    ''' </summary>
    Private Function FindControl(ByVal hParent As Control, ByVal stName As String) As Control
        For Each ctrControl As Control In hParent.Controls
            If ctrControl.HasChildren Then
                Dim ctrChild As Control = FindControl(ctrControl, stName)
                If ctrChild IsNot Nothing Then
                    Return ctrChild
                End If
            End If
            If ctrControl.Name = stName Then Return ctrControl
        Next
        Return Nothing
    End Function
#End Region


#Region "画面処理"

    Private Sub btnRef_Click(sender As System.Object, e As System.EventArgs) Handles btnRef.Click
        fbDialog.Description = "フォルダを指定してください。"
        fbDialog.RootFolder = Environment.SpecialFolder.Desktop
        fbDialog.ShowNewFolderButton = True
        ' The chosen folder is saved to "Outpath" straight away, so the constructor shows it on
        ' the next start.
        If DialogResult.OK = fbDialog.ShowDialog(Me) Then
            txtPath.Text = fbDialog.SelectedPath
            My.Settings("Outpath") = txtPath.Text
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: the DTO is validated while it still holds every host, and only then are
    ''' unselected entries removed.
    ''' </summary>
    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        My.Application.Log.WriteEntry(Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name, TraceEventType.Start)
        '入力チェック
        Dim dto As InputDto = SetToDto()
        If Not CheckInput(dto) Then
            Return
        End If

        '対象DB
        For Index As Integer = dto.HostInfoList.Count - 1 To 0 Step -1
            If Not dto.HostInfoList(Index).IsTarget Then
                dto.HostInfoList.RemoveAt(Index)
            End If
        Next
        '対象オブジェクト
        For Index As Integer = dto.ObjectList.Count - 1 To 0 Step -1
            If Not dto.ObjectList(Index) Then
                dto.ObjectNameList.RemoveAt(Index)
            End If
        Next

        Dim result As DialogResult = MessageBox.Show("前回エクスポートしたファイルは上書きされます。" + Environment.NewLine + "よろしいですか。", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If DialogResult.OK <> result Then
            Return
        End If

        'ログ画面クリア
        frmLog.txtLog.Clear()

        ' frmProgress runs logic.StartExport as its DoWork handler with dto as the argument, and
        ' its dialog result reports the outcome: OK for success, Cancel for a user cancel, No for
        ' an error.
        Dim logic As New ExportLogic
        Dim pro As New frmProgress("エクスポートしています。" _
                                   , New DoWorkEventHandler(AddressOf logic.StartExport) _
                                   , dto)
        Try
            Select Case pro.ShowDialog(Me)
                Case DialogResult.OK
                    MessageBox.Show("エクスポートが完了しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The compare program runs only when the menu check is on and at least two
                    ' hosts remain. It compares the folders PathName\HostName of the first two
                    ' hosts, each quoted so that spaces survive.
                    If winmergeToolStripMenuItem.Checked AndAlso dto.HostInfoList.Count >= 2 Then
                        'Winmerge起動
                        Dim l = """" + dto.PathName + "\" + dto.HostInfoList(0).HostName + """"
                        Dim r = """" + dto.PathName + "\" + dto.HostInfoList(1).HostName + """"
                        Dim exename As String = "winmerge.exe"
                        Process.Start(exename, "/r " + l + " " + r)
                    End If
                Case DialogResult.Cancel
                    MessageBox.Show("キャンセルされました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case DialogResult.No
                    MessageBox.Show("エラーを対処し、再度実行して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
                    MessageBox.Show("予期しない処理結果です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As IO.FileNotFoundException
            My.Application.Log.WriteException(ex, TraceEventType.Error, Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name)
            MessageBox.Show("WinMergeがインストールされていません。", "起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name)
            MessageBox.Show(ex.Message, "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The progress form is disposed and the stop entry is logged on every path, including
            ' cancel and errors.
            pro.Dispose()
            My.Application.Log.WriteEntry(Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name, TraceEventType.Stop)
        End Try
    End Sub


    Private Sub logToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles logToolStripMenuItem.Click
        If frmLog.WindowState = FormWindowState.Minimized Then
            frmLog.WindowState = FormWindowState.Normal
        Else
            ' Unless the log form was minimized, it is placed against the right edge of the main
            ' window.
            frmLog.Location = New System.Drawing.Point(Location.X + Width, Location.Y)
        End If
        frmLog.Show()
        frmLog.BringToFront()
    End Sub

    Private Sub versionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles versionToolStripMenuItem.Click
        frmVersion.ShowDialog()
    End Sub

    Private Sub winmergeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles winmergeToolStripMenuItem.Click
        ' Keeps the second character (the activation flag) and rewrites only the first, using
        ' Checked as it stands when the handler runs.
        Dim curr As String = CType(My.Settings("Winmerge"), String).Substring(1, 1)
        If winmergeToolStripMenuItem.Checked Then
            My.Settings("Winmerge") = "1" + curr
        Else
            My.Settings("Winmerge") = "0" + curr
        End If
        My.Settings.Save()
    End Sub

    Private Sub 追加ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 追加ToolStripMenuItem.Click
        Using form As New frmDbConfig("new")
            If form.WindowState = FormWindowState.Minimized Then
                form.WindowState = FormWindowState.Normal
            End If

            ' After an add returns Yes, the combo lists are rebuilt and the current selections are
            ' kept. The edit handler below does no reload.
            If form.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                Dim list As New List(Of String)
                list.Add(cmbCon1.Text)
                list.Add(cmbCon2.Text)
                list.Add(cmbCon3.Text)
                ReLoadComboItems(list)
            End If
        End Using

    End Sub

    Private Sub 編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 編集ToolStripMenuItem.Click
        Using form As New frmDbConfig("update")
            If form.WindowState = FormWindowState.Minimized Then
                form.WindowState = FormWindowState.Normal
            End If
            form.ShowDialog()
        End Using
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        Using form As New frmDbConfig("delete")
            If form.WindowState = FormWindowState.Minimized Then
                form.WindowState = FormWindowState.Normal
            End If
            If form.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                Dim list As New List(Of String)
                list.Add(cmbCon1.Text)
                list.Add(cmbCon2.Text)
                list.Add(cmbCon3.Text)
                ReLoadComboItems(list)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Runs after the form is first shown. The first branch handles activation when the flag
    ''' character is "0" and no "serial" entry exists. Any other state checks the stored serial and
    ''' MAC. Every failure is routed to the Catch and ends in trial mode.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'ライセンス認証処理
        Dim auth As AuthenticatetLogic = Nothing
        Try
            Dim config As Configuration
            config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
            Dim wmg As String = My.Settings("Winmerge").ToString()

            '認証データを更新
            If "0".Equals(wmg.Substring(1, 1)) AndAlso config.AppSettings.Settings("serial") Is Nothing Then
                ' InputBox returns an empty string on Cancel, which selects trial mode.
                Dim key As String = InputBox("認証キーを入力して下さい。" + Environment.NewLine + Environment.NewLine + "試用する場合はキャンセルを押下して下さい。", "アクティベート")
                If "".Equals(key) Then
                    SetTrialMode()
                    Return
                End If

                '認証処理
                auth = New AuthenticatetLogic
                Dim pro As New frmProgress("認証", New DoWorkEventHandler(AddressOf auth.StartAuth), Nothing)
                pro.ShowDialog()

                If Not My.Application.Info.Copyright.Replace(" ", "").ToLower.Equals(key) Then
                    Throw New Exception("auth error.")
                End If
                '認証情報更新
                config.AppSettings.Settings.Add("serial", key)
                config.AppSettings.Settings.Add("mac", GetMacAdress())
                Dim section As ConfigurationSection = config.AppSettings
                ' appSettings is encrypted with the DPAPI provider only if it is not already
                ' protected, and it is then written to the exe config.
                If section.SectionInformation.IsProtected Then
                Else
                    section.SectionInformation.ProtectSection("DataProtectionConfigurationProvider")
                End If
                config.Save()

                ' "01" sets the activation flag, so later starts skip the prompt. It also writes
                ' "0" into the first character, the compare toggle.
                My.Settings("Winmerge") = "01"
                My.Settings.Save()

                Return
            End If

            ' If "serial" or "mac" is missing while the flag is "1", .Value throws, and the Catch
            ' ends in trial mode.
            Dim serial As String = config.AppSettings.Settings("serial").Value
            If Not My.Application.Info.Copyright.Replace(" ", "").ToLower.Equals(serial) Then
                Throw New Exception("auth error.")
            End If

            Dim macAddr As String = config.AppSettings.Settings("mac").Value
            Dim myMac = GetMacAdress()
            ' The activation is tied to the MAC that GetMacAdress returned at activation time, so
            ' a different first active adapter fails this check.
            If Not macAddr.Equals(myMac) Then
                Throw New Exception("auth error.")
            End If
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, Me.GetType().Name + "." + Reflection.MethodInfo.GetCurrentMethod().Name)
            ' The authentication progress is shown in the Catch only if the activation branch has
            ' not already run it, so it appears once per start.
            If auth Is Nothing Then
                auth = New AuthenticatetLogic
                Dim pro As New frmProgress("認証", New DoWorkEventHandler(AddressOf auth.StartAuth), Nothing)
                pro.ShowDialog()
            End If

            MessageBox.Show("認証できませんでした。", "認証エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SetTrialMode()
        End Try
    End Sub

    Private Sub checkBox_GotFocus(sender As Object, e As EventArgs) Handles chkCon1.GotFocus, chkCon2.GotFocus, chkCon3.GotFocus, chkObject1.GotFocus, chkObject2.GotFocus, chkObject3.GotFocus, chkObject4.GotFocus, chkObject5.GotFocus, chkObject6.GotFocus, chkObject7.GotFocus, chkObject8.GotFocus, chkObject9.GotFocus
        Dim chk As CheckBox = CType(sender, CheckBox)
        ' Highlights whichever listed checkbox has focus. The LostFocus handler below resets it to
        ' WhiteSmoke, which also replaces any Gainsboro set by SetTrialMode.
        chk.BackColor = SystemColors.Highlight
    End Sub

    Private Sub checkBox_LostFocus(sender As Object, e As EventArgs) Handles chkCon1.LostFocus, chkCon2.LostFocus, chkCon3.LostFocus, chkObject1.LostFocus, chkObject2.LostFocus, chkObject3.LostFocus, chkObject4.LostFocus, chkObject5.LostFocus, chkObject6.LostFocus, chkObject7.LostFocus, chkObject8.LostFocus, chkObject9.LostFocus
        Dim chk As CheckBox = CType(sender, CheckBox)
        chk.BackColor = Color.WhiteSmoke
    End Sub

#End Region

End Class
