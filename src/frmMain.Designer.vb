<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnStrip = New System.Windows.Forms.MenuStrip()
        Me.configToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.追加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.winmergeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.logToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.versionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.stStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbCon3 = New System.Windows.Forms.ComboBox()
        Me.cmbCon2 = New System.Windows.Forms.ComboBox()
        Me.cmbCon1 = New System.Windows.Forms.ComboBox()
        Me.chkCon3 = New System.Windows.Forms.CheckBox()
        Me.chkCon2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkCon1 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkObject9 = New System.Windows.Forms.CheckBox()
        Me.chkObject8 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkObject7 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkObject3 = New System.Windows.Forms.CheckBox()
        Me.chkObject2 = New System.Windows.Forms.CheckBox()
        Me.chkObject1 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkObject4 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkObject5 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkObject6 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFillterOn = New System.Windows.Forms.TextBox()
        Me.txtFillterOff = New System.Windows.Forms.TextBox()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.btnRef = New System.Windows.Forms.Button()
        Me.fbDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnStrip.SuspendLayout()
        Me.stStrip.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnStrip
        '
        Me.mnStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mnStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mnStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.configToolStripMenuItem, Me.logToolStripMenuItem, Me.versionToolStripMenuItem})
        Me.mnStrip.Location = New System.Drawing.Point(0, 0)
        Me.mnStrip.Name = "mnStrip"
        Me.mnStrip.Size = New System.Drawing.Size(441, 26)
        Me.mnStrip.TabIndex = 0
        Me.mnStrip.Text = "MenuStrip1"
        '
        'configToolStripMenuItem
        '
        Me.configToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConToolStripMenuItem, Me.winmergeToolStripMenuItem})
        Me.configToolStripMenuItem.Name = "configToolStripMenuItem"
        Me.configToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.configToolStripMenuItem.Text = "設定"
        '
        'ConToolStripMenuItem
        '
        Me.ConToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.追加ToolStripMenuItem, Me.編集ToolStripMenuItem, Me.削除ToolStripMenuItem})
        Me.ConToolStripMenuItem.Name = "ConToolStripMenuItem"
        Me.ConToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ConToolStripMenuItem.Text = "接続情報"
        '
        '追加ToolStripMenuItem
        '
        Me.追加ToolStripMenuItem.Name = "追加ToolStripMenuItem"
        Me.追加ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.追加ToolStripMenuItem.Text = "追加"
        '
        '編集ToolStripMenuItem
        '
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        Me.編集ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.編集ToolStripMenuItem.Text = "編集"
        '
        '削除ToolStripMenuItem
        '
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.削除ToolStripMenuItem.Text = "削除"
        '
        'winmergeToolStripMenuItem
        '
        Me.winmergeToolStripMenuItem.CheckOnClick = True
        Me.winmergeToolStripMenuItem.Name = "winmergeToolStripMenuItem"
        Me.winmergeToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.winmergeToolStripMenuItem.Text = "Winmerge連携"
        '
        'logToolStripMenuItem
        '
        Me.logToolStripMenuItem.Name = "logToolStripMenuItem"
        Me.logToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.logToolStripMenuItem.Text = "ログ"
        '
        'versionToolStripMenuItem
        '
        Me.versionToolStripMenuItem.Name = "versionToolStripMenuItem"
        Me.versionToolStripMenuItem.Size = New System.Drawing.Size(80, 22)
        Me.versionToolStripMenuItem.Text = "バージョン"
        '
        'stStrip
        '
        Me.stStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.stStrip.Location = New System.Drawing.Point(0, 550)
        Me.stStrip.Name = "stStrip"
        Me.stStrip.Size = New System.Drawing.Size(441, 22)
        Me.stStrip.TabIndex = 1
        Me.stStrip.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.65179!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.11607!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.11607!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.11607!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCon3, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCon2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCon1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCon3, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCon2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCon1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(441, 105)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'cmbCon3
        '
        Me.cmbCon3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCon3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCon3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCon3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbCon3.FormattingEnabled = True
        Me.cmbCon3.Location = New System.Drawing.Point(314, 45)
        Me.cmbCon3.MaxDropDownItems = 3
        Me.cmbCon3.Name = "cmbCon3"
        Me.cmbCon3.Size = New System.Drawing.Size(113, 26)
        Me.cmbCon3.Sorted = True
        Me.cmbCon3.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.cmbCon3, "比較する場合は、２つ出力して下さい")
        '
        'cmbCon2
        '
        Me.cmbCon2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCon2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCon2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCon2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbCon2.FormattingEnabled = True
        Me.cmbCon2.Location = New System.Drawing.Point(197, 45)
        Me.cmbCon2.MaxDropDownItems = 3
        Me.cmbCon2.Name = "cmbCon2"
        Me.cmbCon2.Size = New System.Drawing.Size(110, 26)
        Me.cmbCon2.Sorted = True
        Me.cmbCon2.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmbCon2, "比較する場合は、２つ出力して下さい")
        '
        'cmbCon1
        '
        Me.cmbCon1.DisplayMember = "sss"
        Me.cmbCon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCon1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCon1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCon1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbCon1.FormattingEnabled = True
        Me.cmbCon1.Location = New System.Drawing.Point(80, 45)
        Me.cmbCon1.MaxDropDownItems = 3
        Me.cmbCon1.Name = "cmbCon1"
        Me.cmbCon1.Size = New System.Drawing.Size(110, 26)
        Me.cmbCon1.Sorted = True
        Me.cmbCon1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cmbCon1, "比較する場合は、２つ出力して下さい")
        '
        'chkCon3
        '
        Me.chkCon3.AutoSize = True
        Me.chkCon3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCon3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCon3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCon3.Location = New System.Drawing.Point(314, 76)
        Me.chkCon3.Name = "chkCon3"
        Me.chkCon3.Size = New System.Drawing.Size(113, 25)
        Me.chkCon3.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.chkCon3, "比較する場合は、２つ出力して下さい")
        Me.chkCon3.UseVisualStyleBackColor = True
        '
        'chkCon2
        '
        Me.chkCon2.AutoSize = True
        Me.chkCon2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCon2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCon2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCon2.Location = New System.Drawing.Point(197, 76)
        Me.chkCon2.Name = "chkCon2"
        Me.chkCon2.Size = New System.Drawing.Size(110, 25)
        Me.chkCon2.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.chkCon2, "比較する場合は、２つ出力して下さい")
        Me.chkCon2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(65, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "接続名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(11, 73)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(65, 31)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "出力対象"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCon1
        '
        Me.chkCon1.AutoSize = True
        Me.chkCon1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCon1.Checked = True
        Me.chkCon1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCon1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCon1.Location = New System.Drawing.Point(80, 76)
        Me.chkCon1.Name = "chkCon1"
        Me.chkCon1.Size = New System.Drawing.Size(110, 25)
        Me.chkCon1.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.chkCon1, "比較する場合は、２つ出力して下さい")
        Me.chkCon1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label16, 4)
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 11)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(419, 30)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "接続先DB"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject9, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject8, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject7, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject3, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject4, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject5, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkObject6, 2, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 131)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(441, 194)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'chkObject9
        '
        Me.chkObject9.AutoSize = True
        Me.chkObject9.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject9.Checked = True
        Me.chkObject9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject9.Location = New System.Drawing.Point(294, 162)
        Me.chkObject9.Name = "chkObject9"
        Me.chkObject9.Size = New System.Drawing.Size(133, 18)
        Me.chkObject9.TabIndex = 32
        Me.chkObject9.UseVisualStyleBackColor = True
        '
        'chkObject8
        '
        Me.chkObject8.AutoSize = True
        Me.chkObject8.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject8.Checked = True
        Me.chkObject8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject8.Location = New System.Drawing.Point(154, 162)
        Me.chkObject8.Name = "chkObject8"
        Me.chkObject8.Size = New System.Drawing.Size(133, 18)
        Me.chkObject8.TabIndex = 31
        Me.chkObject8.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(291, 136)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 22)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "View"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(151, 136)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 22)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Table"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkObject7
        '
        Me.chkObject7.AutoSize = True
        Me.chkObject7.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject7.Checked = True
        Me.chkObject7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject7.Location = New System.Drawing.Point(14, 162)
        Me.chkObject7.Name = "chkObject7"
        Me.chkObject7.Size = New System.Drawing.Size(133, 18)
        Me.chkObject7.TabIndex = 26
        Me.chkObject7.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 136)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 22)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Type Body"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label3, 3)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 21)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(419, 22)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "オブジェクト"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkObject3
        '
        Me.chkObject3.AutoSize = True
        Me.chkObject3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject3.Checked = True
        Me.chkObject3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject3.Location = New System.Drawing.Point(294, 70)
        Me.chkObject3.Name = "chkObject3"
        Me.chkObject3.Size = New System.Drawing.Size(133, 16)
        Me.chkObject3.TabIndex = 22
        Me.chkObject3.UseVisualStyleBackColor = True
        '
        'chkObject2
        '
        Me.chkObject2.AutoSize = True
        Me.chkObject2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject2.Checked = True
        Me.chkObject2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject2.Location = New System.Drawing.Point(154, 70)
        Me.chkObject2.Name = "chkObject2"
        Me.chkObject2.Size = New System.Drawing.Size(133, 16)
        Me.chkObject2.TabIndex = 21
        Me.chkObject2.UseVisualStyleBackColor = True
        '
        'chkObject1
        '
        Me.chkObject1.AutoSize = True
        Me.chkObject1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject1.Checked = True
        Me.chkObject1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject1.Location = New System.Drawing.Point(14, 70)
        Me.chkObject1.Name = "chkObject1"
        Me.chkObject1.Size = New System.Drawing.Size(133, 16)
        Me.chkObject1.TabIndex = 20
        Me.chkObject1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(291, 44)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 22)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Package Body"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(151, 44)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 22)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Package"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 44)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 22)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Function"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 90)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 22)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Procedure"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkObject4
        '
        Me.chkObject4.AutoSize = True
        Me.chkObject4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject4.Checked = True
        Me.chkObject4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject4.Location = New System.Drawing.Point(14, 116)
        Me.chkObject4.Name = "chkObject4"
        Me.chkObject4.Size = New System.Drawing.Size(133, 16)
        Me.chkObject4.TabIndex = 23
        Me.chkObject4.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(151, 90)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(139, 22)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Trigger"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkObject5
        '
        Me.chkObject5.AutoSize = True
        Me.chkObject5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject5.Checked = True
        Me.chkObject5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject5.Location = New System.Drawing.Point(154, 116)
        Me.chkObject5.Name = "chkObject5"
        Me.chkObject5.Size = New System.Drawing.Size(133, 16)
        Me.chkObject5.TabIndex = 24
        Me.chkObject5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(291, 90)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 22)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkObject6
        '
        Me.chkObject6.AutoSize = True
        Me.chkObject6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkObject6.Checked = True
        Me.chkObject6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObject6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkObject6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkObject6.Location = New System.Drawing.Point(294, 116)
        Me.chkObject6.Name = "chkObject6"
        Me.chkObject6.Size = New System.Drawing.Size(133, 16)
        Me.chkObject6.TabIndex = 25
        Me.chkObject6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.68!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 84.32!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFillterOn, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFillterOff, 1, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 325)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Padding = New System.Windows.Forms.Padding(10)
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(441, 115)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 73)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label14.Size = New System.Drawing.Size(65, 31)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "除外"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 11)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(419, 30)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "正規表現フィルター"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 42)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label13.Size = New System.Drawing.Size(65, 30)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "対象"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFillterOn
        '
        Me.txtFillterOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFillterOn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFillterOn.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFillterOn.Location = New System.Drawing.Point(80, 45)
        Me.txtFillterOn.Name = "txtFillterOn"
        Me.txtFillterOn.Size = New System.Drawing.Size(347, 25)
        Me.txtFillterOn.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.txtFillterOn, "オラクルで使用可能な正規表現")
        '
        'txtFillterOff
        '
        Me.txtFillterOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFillterOff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFillterOff.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFillterOff.Location = New System.Drawing.Point(80, 76)
        Me.txtFillterOff.Name = "txtFillterOff"
        Me.txtFillterOff.Size = New System.Drawing.Size(347, 25)
        Me.txtFillterOff.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.txtFillterOff, "オラクルで使用可能な正規表現")
        '
        'btnExport
        '
        Me.btnExport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.btnExport.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkCyan
        Me.btnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkCyan
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExport.Location = New System.Drawing.Point(150, 510)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(141, 37)
        Me.btnExport.TabIndex = 50
        Me.btnExport.Text = "エクスポート"
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.36335!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.00602!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.63063!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtPath, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnRef, 2, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 440)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(441, 44)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(11, 11)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label15.Size = New System.Drawing.Size(64, 32)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "出力先"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPath
        '
        Me.txtPath.BackColor = System.Drawing.Color.Gainsboro
        Me.txtPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPath.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPath.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPath.Location = New System.Drawing.Point(79, 14)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(294, 25)
        Me.txtPath.TabIndex = 14
        '
        'btnRef
        '
        Me.btnRef.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.btnRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRef.FlatAppearance.BorderSize = 0
        Me.btnRef.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkCyan
        Me.btnRef.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkCyan
        Me.btnRef.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRef.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRef.Location = New System.Drawing.Point(380, 14)
        Me.btnRef.Name = "btnRef"
        Me.btnRef.Size = New System.Drawing.Size(47, 26)
        Me.btnRef.TabIndex = 32
        Me.btnRef.Text = "参照"
        Me.btnRef.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(441, 572)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.stStrip)
        Me.Controls.Add(Me.mnStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnStrip
        Me.Name = "frmMain"
        Me.Opacity = 0.9R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OracleExport"
        Me.mnStrip.ResumeLayout(False)
        Me.mnStrip.PerformLayout()
        Me.stStrip.ResumeLayout(False)
        Me.stStrip.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents logToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents versionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkObject5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkObject4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkObject3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkObject2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkObject1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtFillterOn As System.Windows.Forms.TextBox
    Friend WithEvents txtFillterOff As System.Windows.Forms.TextBox
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents fbDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents btnRef As System.Windows.Forms.Button
    Friend WithEvents configToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents winmergeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkCon3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCon2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkCon1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ConToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbCon1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCon3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCon2 As System.Windows.Forms.ComboBox
    Friend WithEvents 追加ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkObject6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkObject7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkObject9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkObject8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
