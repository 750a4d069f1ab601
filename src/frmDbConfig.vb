' Registers, updates or deletes a named Oracle connection, depending on the mode string passed to
' the constructor. Each connection is kept in two places. One is a dataSource element with alias
' and descriptor attributes in the XML from Utill.GetDataSources, saved to Utill.APP_CONFIG_PATH.
' The other is an appSettings key, named by the alias, that holds the full connection string. The
' constructor fills the alias list from the XML, and choosing an alias loads its fields through
' Utill.GetDataSourceByAlias. OK runs InputCheck, asks for confirmation, then calls SaveConfigFile
' to write both stores; the test button only opens and closes a connection.
Imports System.Configuration
Imports Oracle.ManagedDataAccess.Client
Imports System.Xml

Public Class frmDbConfig

    ''' <summary>
    ''' Connect descriptor template: {0} is the host, {1} the port and {2} the service name. Host
    ''' "db1", port "1521" and service "ORCL" give (HOST=db1)(PORT=1521) and (SERVICE_NAME=ORCL).
    ''' </summary>
    Private Const DATA_SOURCE As String = "(DESCRIPTION=(ADDRESS=(PROTOCOL=tcp)(HOST={0})(PORT={1}))(CONNECT_DATA=(SERVICE_NAME={2})))"
    ''' <summary>
    ''' Holds "new", "update" or "delete". Any other value leaves the title and controls as
    ''' designed, and SaveConfigFile then returns None, so OK never closes the form.
    ''' </summary>
    Private _Mode As String

    Sub New(ByVal mode As String)
        MyBase.New()
        InitializeComponent()
        ' 処理モード設定
        _Mode = mode

        Dim doc As XmlDocument
        Dim nodes As XmlElement
        Dim elm As XmlNode

        ' Update and delete use DropDownList so only an existing alias can be chosen, because
        ' SaveConfigFile matches the alias by exact text. Delete still fills the read-only fields
        ' on selection, so InputCheck passes before removal.
        Select Case _Mode
            Case "new"
                Me.Text = "接続情報の登録"
            Case "update"
                Me.Text = "接続情報の更新"
                ' 選択限定
                Me.cmbAlias.DropDownStyle = ComboBoxStyle.DropDownList
            Case "delete"
                Me.Text = "接続情報の削除"
                ' 選択限定
                Me.cmbAlias.DropDownStyle = ComboBoxStyle.DropDownList
                ' 削除確認
                Me.txtHost.ReadOnly = True
                Me.txtPort.ReadOnly = True
                Me.txtService.ReadOnly = True
                Me.txtUserID.ReadOnly = True
                Me.txtPassword.ReadOnly = True
                Me.btnCon.Visible = False
        End Select

        ' 接続情報一覧
        doc = New XmlDocument
        ' Only child elements named dataSource add an entry, using their alias attribute as the
        ' list text.
        nodes = Utill.GetDataSources(doc)
        For Each elm In nodes
            If elm.Name = "dataSource" Then
                cmbAlias.Items.Add(elm.Attributes.GetNamedItem("alias").Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks run in this order and stop at the first failure with one warning. Text of only spaces
    ''' counts as empty. The port only has to parse as an Integer, so "0" or "-5" passes.
    ''' </summary>
    Private Function InputCheck() As Boolean
        ' データソース名
        If String.Empty.Equals(cmbAlias.Text.Trim) Then
            MessageBox.Show("接続名を入力して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If String.Empty.Equals(txtHost.Text.Trim) Then
            MessageBox.Show("ホスト名を入力して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If String.Empty.Equals(txtPort.Text.Trim) Then
            MessageBox.Show("ポート番号を入力して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Dim num As Integer
        If Integer.TryParse(txtPort.Text, num) = False Then
            MessageBox.Show("ポート番号には数値を入力して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If String.Empty.Equals(txtService.Text.Trim) Then
            MessageBox.Show("サービス名を入力して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' 接続資格情報
        If String.Empty.Equals(txtUserID.Text.Trim) Then
            MessageBox.Show("ユーザー名を入力して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If String.Empty.Equals(txtPassword.Text.Trim) Then
            MessageBox.Show("パスワードを入力して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns None when nothing was written: a duplicate alias in new mode, no matching alias in
    ''' update or delete mode, or an unknown mode. Otherwise it returns Yes for new and delete and
    ''' OK for update.
    ''' </summary>
    Private Function SaveConfigFile() As DialogResult
        Dim result As DialogResult = DialogResult.None
        Dim datasource As String
        datasource = String.Format(DATA_SOURCE, txtHost.Text, txtPort.Text, txtService.Text)
        Dim connectionString As String
        ' The builder quotes values where needed. For example, the descriptor contains '=', so it
        ' is quoted, keeping the connection string parseable.
        connectionString = (New Data.Common.DbConnectionStringBuilder From {{"User Id", txtUserID.Text}, {"Password", txtPassword.Text}, {"Data Source", datasource}}).ConnectionString
        Dim doc As XmlDocument
        Dim nodes As XmlElement
        ' データソース一覧
        doc = New XmlDocument
        nodes = Utill.GetDataSources(doc)
        Dim elm As XmlNode
        Select Case _Mode
            Case "new"
                For Each elm In nodes
                    If elm.Name = "dataSource" AndAlso elm.NodeType <> XmlNodeType.Comment Then
                        If elm.Attributes.GetNamedItem("alias").Value = cmbAlias.Text Then
                            MessageBox.Show(cmbAlias.Text & "は既に登録されています。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return result
                        End If
                    End If
                Next
                ' The new element's descriptor is left empty; the connection string itself is
                ' stored only in appSettings under the alias. The XML is saved before appSettings,
                ' so an exception in the later step leaves the alias in the XML alone.
                Dim currentNode As XmlElement = doc.CreateElement("dataSource")
                currentNode.SetAttribute("alias", cmbAlias.Text)
                currentNode.SetAttribute("descriptor", "")
                nodes.AppendChild(currentNode)
                doc.Save(Utill.APP_CONFIG_PATH)
                ' 新規保存（データソース）
                Dim config As Configuration
                ' Opens the executable's own config file. RefreshSection after Save makes later
                ' ConfigurationManager.AppSettings reads see the new value instead of a cached
                ' one.
                config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                config.AppSettings.Settings.Add(cmbAlias.Text, connectionString)
                config.Save()
                ConfigurationManager.RefreshSection("appSettings")
                result = DialogResult.Yes
            Case "update"
                For Each elm In nodes
                    If elm.Name = "dataSource" AndAlso elm.NodeType <> XmlNodeType.Comment Then
                        If elm.Attributes.GetNamedItem("alias").Value = cmbAlias.Text Then
                            elm.Attributes.GetNamedItem("descriptor").Value = ""
                            doc.Save(Utill.APP_CONFIG_PATH)
                            Dim config As Configuration
                            config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                            ' The indexer yields Nothing for a key that is absent. An alias
                            ' present in the XML but missing from appSettings therefore throws
                            ' here, and btnOK_Click's handler reports it.
                            config.AppSettings.Settings(cmbAlias.Text).Value = connectionString
                            config.Save()
                            ConfigurationManager.RefreshSection("appSettings")
                            result = DialogResult.OK
                            Exit For
                        End If
                    End If
                Next
            Case "delete"
                For Each elm In nodes
                    If elm.Name = "dataSource" AndAlso elm.NodeType <> XmlNodeType.Comment Then
                        If elm.Attributes.GetNamedItem("alias").Value = cmbAlias.Text Then
                            ' The node is removed from the collection being enumerated, so the
                            ' loop must end at once with Exit For below.
                            elm.ParentNode.RemoveChild(elm)
                            doc.Save(Utill.APP_CONFIG_PATH)

                            Dim config As Configuration
                            config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
                            config.AppSettings.Settings.Remove(cmbAlias.Text)
                            config.Save()
                            ConfigurationManager.RefreshSection("appSettings")
                            result = DialogResult.Yes
                            Exit For
                        End If
                    End If
                Next
        End Select
        Return result
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Start and Stop entries bracket the handler in the application log; the Finally block
        ' writes Stop on every path.
        My.Application.Log.WriteEntry(Me.GetType.Name & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name, TraceEventType.Start)
        Try
            If InputCheck() = False Then
                Return
            End If

            Dim msg As String = Nothing
            Select Case _Mode
                Case "new"
                    msg = "登録しますか。"
                Case "update"
                    msg = "更新しますか。"
                Case "delete"
                    msg = "削除しますか。"
            End Select
            ' Button2 (Cancel) is the default, so pressing Enter does not confirm the change.
            If Windows.Forms.MessageBox.Show(msg, "確認", Windows.Forms.MessageBoxButtons.OKCancel, Windows.Forms.MessageBoxIcon.Question, _
             Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
                Return
            End If

            ' A None result keeps the form open so the user can correct the alias. Any other value
            ' becomes the form's result for the caller of ShowDialog.
            DialogResult = SaveConfigFile()
            If DialogResult = Windows.Forms.DialogResult.None Then
                Return
            End If
            Me.Close()
        Catch ex As Exception
            ' The form stays open after an error, and the exception message is shown to the user.
            My.Application.Log.WriteException(ex, TraceEventType.Error, Me.GetType.Name & System.Reflection.MethodInfo.GetCurrentMethod.Name)
            Windows.Forms.MessageBox.Show(ex.Message, "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            My.Application.Log.WriteEntry(Me.GetType.Name & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name, TraceEventType.Stop)
        End Try
    End Sub

    Private Sub cmbAlias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAlias.SelectedIndexChanged
        My.Application.Log.WriteEntry(Me.GetType.Name & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name, TraceEventType.Start)
        Try
            ' Elements 1 to 5 are read as host, port, service, user and password; element 0 is not
            ' used here. An array shorter than six elements raises an exception that is caught
            ' below.
            Dim result() As String = Utill.GetDataSourceByAlias(cmbAlias.Text)
            ' 接続に必要な情報
            ' ホスト名
            txtHost.Text = result(1)
            ' ポート番号
            txtPort.Text = result(2)
            ' サービス名
            txtService.Text = result(3)
            ' ユーザーID
            txtUserID.Text = result(4)
            ' パスワード
            txtPassword.Text = result(5)
        Catch ex As Exception
            My.Application.Log.WriteException(ex, TraceEventType.Error, Me.GetType.Name & System.Reflection.MethodInfo.GetCurrentMethod.Name & ex.ToString)
            Windows.Forms.MessageBox.Show(ex.ToString, "システムエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            My.Application.Log.WriteEntry(Me.GetType.Name & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name, TraceEventType.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same connection string as SaveConfigFile and only tests it; nothing is saved.
    ''' </summary>
    Private Sub btnCon_Click(sender As Object, e As EventArgs) Handles btnCon.Click
        If InputCheck() = False Then
            Return
        End If
        ' 接続文字列
        Dim datasource As String
        datasource = String.Format(DATA_SOURCE, txtHost.Text, txtPort.Text, txtService.Text)
        Dim connectionString As String
        connectionString = (New Data.Common.DbConnectionStringBuilder From {{"User Id", txtUserID.Text}, {"Password", txtPassword.Text}, {"Data Source", datasource}}).ConnectionString
        Try
            ' Using disposes the connection even when Open throws. Any exception is shown as a
            ' plain failure message with no detail.
            Using con As New OracleConnection(connectionString)
                con.Open()
                con.Close()
            End Using
            MessageBox.Show("接続成功。", "接続確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("接続失敗。", "接続確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
