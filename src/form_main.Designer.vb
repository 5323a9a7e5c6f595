<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_main
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim 歌曲Label As System.Windows.Forms.Label
        Dim 时间Label1 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_main))
        Me.SongBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.SongBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SongsDataSet = New 校园广播.SongsDataSet
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SongBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip_Edit = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip_Out = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip_In = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip_about = New System.Windows.Forms.ToolStripLabel
        Me.SongDataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.State = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxGq = New System.Windows.Forms.TextBox
        Me.ButtonSelectSong = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ComboBoxShi = New System.Windows.Forms.ComboBox
        Me.TextBoxFen = New System.Windows.Forms.TextBox
        Me.SongTableAdapter = New 校园广播.SongsDataSetTableAdapters.songTableAdapter
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TextBoxShijian = New System.Windows.Forms.TextBox
        Me.TextBox_Id = New System.Windows.Forms.TextBox
        Me.Button_PlayCurrent = New System.Windows.Forms.Button
        Me.CheckBox_zhou6 = New System.Windows.Forms.CheckBox
        Me.CheckBox_zhou7 = New System.Windows.Forms.CheckBox
        Me.CheckBox_ShutDown = New System.Windows.Forms.CheckBox
        Me.ComboBox_shutdownTime = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.MediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        歌曲Label = New System.Windows.Forms.Label
        时间Label1 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        CType(Me.SongBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SongBindingNavigator.SuspendLayout()
        CType(Me.SongBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.MediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '歌曲Label
        '
        歌曲Label.AutoSize = True
        歌曲Label.Location = New System.Drawing.Point(189, 35)
        歌曲Label.Name = "歌曲Label"
        歌曲Label.Size = New System.Drawing.Size(35, 12)
        歌曲Label.TabIndex = 5
        歌曲Label.Text = "歌曲:"
        '
        '时间Label1
        '
        时间Label1.AutoSize = True
        时间Label1.Location = New System.Drawing.Point(10, 36)
        时间Label1.Name = "时间Label1"
        时间Label1.Size = New System.Drawing.Size(35, 12)
        时间Label1.TabIndex = 8
        时间Label1.Text = "时间:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(106, 36)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(17, 12)
        Label1.TabIndex = 12
        Label1.Text = "点"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(167, 36)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(17, 12)
        Label2.TabIndex = 13
        Label2.Text = "分"
        '
        'SongBindingNavigator
        '
        Me.SongBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.SongBindingNavigator.BindingSource = Me.SongBindingSource
        Me.SongBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.SongBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.SongBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.SongBindingNavigatorSaveItem, Me.ToolStrip_Edit, Me.ToolStrip_Out, Me.ToolStrip_In, Me.ToolStrip_about})
        Me.SongBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.SongBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.SongBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.SongBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.SongBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.SongBindingNavigator.Name = "SongBindingNavigator"
        Me.SongBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.SongBindingNavigator.Size = New System.Drawing.Size(641, 25)
        Me.SongBindingNavigator.TabIndex = 1
        Me.SongBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新添"
        '
        'SongBindingSource
        '
        Me.SongBindingSource.DataMember = "song"
        Me.SongBindingSource.DataSource = Me.SongsDataSet
        '
        'SongsDataSet
        '
        Me.SongsDataSet.DataSetName = "SongsDataSet"
        Me.SongsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(32, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "总项数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "删除"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "移到第一条记录"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "移到上一条记录"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "当前位置"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "移到下一条记录"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "移到最后一条记录"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'SongBindingNavigatorSaveItem
        '
        Me.SongBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SongBindingNavigatorSaveItem.Image = CType(resources.GetObject("SongBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.SongBindingNavigatorSaveItem.Name = "SongBindingNavigatorSaveItem"
        Me.SongBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.SongBindingNavigatorSaveItem.Text = "保存数据"
        '
        'ToolStrip_Edit
        '
        Me.ToolStrip_Edit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Edit.Image = My.Resources.MM_020
        Me.ToolStrip_Edit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Edit.Name = "ToolStrip_Edit"
        Me.ToolStrip_Edit.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip_Edit.Text = "编辑"
        Me.ToolStrip_Edit.ToolTipText = "修改"
        '
        'ToolStrip_Out
        '
        Me.ToolStrip_Out.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Out.Image = My.Resources.导出
        Me.ToolStrip_Out.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Out.Name = "ToolStrip_Out"
        Me.ToolStrip_Out.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip_Out.Text = "导出"
        '
        'ToolStrip_In
        '
        Me.ToolStrip_In.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_In.Image = My.Resources.导入
        Me.ToolStrip_In.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_In.Name = "ToolStrip_In"
        Me.ToolStrip_In.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip_In.Text = "导入"
        '
        'ToolStrip_about
        '
        Me.ToolStrip_about.Name = "ToolStrip_about"
        Me.ToolStrip_about.Size = New System.Drawing.Size(32, 22)
        Me.ToolStrip_about.Text = "关于"
        '
        'SongDataGridView
        '
        Me.SongDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SongDataGridView.AllowUserToAddRows = False
        Me.SongDataGridView.AutoGenerateColumns = False
        Me.SongDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.State})
        Me.SongDataGridView.DataSource = Me.SongBindingSource
        Me.SongDataGridView.Location = New System.Drawing.Point(12, 58)
        Me.SongDataGridView.Name = "SongDataGridView"
        Me.SongDataGridView.ReadOnly = True
        Me.SongDataGridView.RowTemplate.Height = 23
        Me.SongDataGridView.Size = New System.Drawing.Size(621, 299)
        Me.SongDataGridView.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "序号"
        Me.DataGridViewTextBoxColumn1.HeaderText = "序号"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "时间"
        Me.DataGridViewTextBoxColumn2.HeaderText = "时间"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "歌曲"
        Me.DataGridViewTextBoxColumn3.HeaderText = "歌曲"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 370
        '
        'State
        '
        Me.State.DataPropertyName = "播放次数"
        Me.State.HeaderText = "状态"
        Me.State.Name = "State"
        Me.State.ReadOnly = True
        Me.State.Width = 60
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'TextBoxGq
        '
        Me.TextBoxGq.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SongBindingSource, "歌曲", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxGq.Location = New System.Drawing.Point(230, 30)
        Me.TextBoxGq.Name = "TextBoxGq"
        Me.TextBoxGq.Size = New System.Drawing.Size(205, 21)
        Me.TextBoxGq.TabIndex = 6
        '
        'ButtonSelectSong
        '
        Me.ButtonSelectSong.Location = New System.Drawing.Point(439, 29)
        Me.ButtonSelectSong.Name = "ButtonSelectSong"
        Me.ButtonSelectSong.Size = New System.Drawing.Size(43, 23)
        Me.ButtonSelectSong.TabIndex = 8
        Me.ButtonSelectSong.Text = "选择"
        Me.ButtonSelectSong.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ComboBoxShi
        '
        Me.ComboBoxShi.FormattingEnabled = True
        Me.ComboBoxShi.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.ComboBoxShi.Location = New System.Drawing.Point(51, 32)
        Me.ComboBoxShi.Name = "ComboBoxShi"
        Me.ComboBoxShi.Size = New System.Drawing.Size(49, 20)
        Me.ComboBoxShi.TabIndex = 10
        '
        'TextBoxFen
        '
        Me.TextBoxFen.Location = New System.Drawing.Point(126, 31)
        Me.TextBoxFen.Name = "TextBoxFen"
        Me.TextBoxFen.Size = New System.Drawing.Size(42, 21)
        Me.TextBoxFen.TabIndex = 14
        '
        'SongTableAdapter
        '
        Me.SongTableAdapter.ClearBeforeFill = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 404)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(641, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(56, 17)
        Me.ToolStripStatusLabel1.Text = "等待播放"
        '
        'TextBoxShijian
        '
        Me.TextBoxShijian.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SongBindingSource, "时间", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxShijian.Location = New System.Drawing.Point(385, 3)
        Me.TextBoxShijian.Name = "TextBoxShijian"
        Me.TextBoxShijian.Size = New System.Drawing.Size(100, 21)
        Me.TextBoxShijian.TabIndex = 9
        Me.TextBoxShijian.Visible = False
        '
        'TextBox_Id
        '
        Me.TextBox_Id.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SongBindingSource, "序号", True))
        Me.TextBox_Id.Location = New System.Drawing.Point(12, 51)
        Me.TextBox_Id.Name = "TextBox_Id"
        Me.TextBox_Id.Size = New System.Drawing.Size(56, 21)
        Me.TextBox_Id.TabIndex = 16
        Me.TextBox_Id.Visible = False
        '
        'Button_PlayCurrent
        '
        Me.Button_PlayCurrent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PlayCurrent.Location = New System.Drawing.Point(500, 360)
        Me.Button_PlayCurrent.Name = "Button_PlayCurrent"
        Me.Button_PlayCurrent.Size = New System.Drawing.Size(55, 41)
        Me.Button_PlayCurrent.TabIndex = 17
        Me.Button_PlayCurrent.Text = "播放选中音乐"
        Me.Button_PlayCurrent.UseVisualStyleBackColor = True
        '
        'CheckBox_zhou6
        '
        Me.CheckBox_zhou6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox_zhou6.AutoSize = True
        Me.CheckBox_zhou6.Checked = True
        Me.CheckBox_zhou6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_zhou6.Location = New System.Drawing.Point(559, 365)
        Me.CheckBox_zhou6.Name = "CheckBox_zhou6"
        Me.CheckBox_zhou6.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_zhou6.TabIndex = 18
        Me.CheckBox_zhou6.Text = "周六不响铃"
        Me.CheckBox_zhou6.UseVisualStyleBackColor = True
        '
        'CheckBox_zhou7
        '
        Me.CheckBox_zhou7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox_zhou7.AutoSize = True
        Me.CheckBox_zhou7.Checked = True
        Me.CheckBox_zhou7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_zhou7.Location = New System.Drawing.Point(559, 383)
        Me.CheckBox_zhou7.Name = "CheckBox_zhou7"
        Me.CheckBox_zhou7.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_zhou7.TabIndex = 19
        Me.CheckBox_zhou7.Text = "周日不响铃"
        Me.CheckBox_zhou7.UseVisualStyleBackColor = True
        '
        'CheckBox_ShutDown
        '
        Me.CheckBox_ShutDown.AutoSize = True
        Me.CheckBox_ShutDown.Location = New System.Drawing.Point(488, 33)
        Me.CheckBox_ShutDown.Name = "CheckBox_ShutDown"
        Me.CheckBox_ShutDown.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox_ShutDown.TabIndex = 20
        Me.CheckBox_ShutDown.Text = "自动关机在"
        Me.CheckBox_ShutDown.UseVisualStyleBackColor = True
        '
        'ComboBox_shutdownTime
        '
        Me.ComboBox_shutdownTime.FormattingEnabled = True
        Me.ComboBox_shutdownTime.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.ComboBox_shutdownTime.Location = New System.Drawing.Point(571, 31)
        Me.ComboBox_shutdownTime.Name = "ComboBox_shutdownTime"
        Me.ComboBox_shutdownTime.Size = New System.Drawing.Size(42, 20)
        Me.ComboBox_shutdownTime.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(614, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "点"
        '
        'MediaPlayer1
        '
        Me.MediaPlayer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MediaPlayer1.Enabled = True
        Me.MediaPlayer1.Location = New System.Drawing.Point(12, 359)
        Me.MediaPlayer1.Name = "MediaPlayer1"
        Me.MediaPlayer1.OcxState = CType(resources.GetObject("MediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MediaPlayer1.Size = New System.Drawing.Size(481, 45)
        Me.MediaPlayer1.TabIndex = 0
        '
        'Form_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 426)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox_shutdownTime)
        Me.Controls.Add(Me.CheckBox_ShutDown)
        Me.Controls.Add(Me.CheckBox_zhou7)
        Me.Controls.Add(Me.CheckBox_zhou6)
        Me.Controls.Add(Me.Button_PlayCurrent)
        Me.Controls.Add(Me.TextBox_Id)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TextBoxFen)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.ComboBoxShi)
        Me.Controls.Add(时间Label1)
        Me.Controls.Add(Me.TextBoxShijian)
        Me.Controls.Add(Me.ButtonSelectSong)
        Me.Controls.Add(歌曲Label)
        Me.Controls.Add(Me.TextBoxGq)
        Me.Controls.Add(Me.SongDataGridView)
        Me.Controls.Add(Me.SongBindingNavigator)
        Me.Controls.Add(Me.MediaPlayer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "简易校园广播控制系统-陈常敬制作"
        CType(Me.SongBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SongBindingNavigator.ResumeLayout(False)
        Me.SongBindingNavigator.PerformLayout()
        CType(Me.SongBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.MediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents SongsDataSet As 校园广播.SongsDataSet
    Friend WithEvents SongBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SongTableAdapter As 校园广播.SongsDataSetTableAdapters.songTableAdapter
    Friend WithEvents SongBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SongBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents SongDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBoxGq As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSelectSong As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ComboBoxShi As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxFen As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip_Edit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_In As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_Out As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextBoxShijian As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Id As System.Windows.Forms.TextBox
    Friend WithEvents Button_PlayCurrent As System.Windows.Forms.Button
    Friend WithEvents ToolStrip_about As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CheckBox_zhou6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_zhou7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_ShutDown As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_shutdownTime As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents State As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
