''' <summary>
''' Plays songs on a schedule from a song table and can start a timed system shutdown. A timer scans
''' the table's rows on each tick and sends the first row whose stored time matches the current hour
''' and minute to the media player, once per minute. The add and edit buttons unlock the inputs and
''' stop the timer. Save builds the time text, writes the table back through the table adapter,
''' relocks the inputs and restarts the timer. Import and export copy songs.mdb in the startup
''' folder, and the shutdown choices are saved to settings as soon as they change.
''' </summary>
Public Class Form_main


#Region "锁定界面UI锁定管理"
    ''' <summary>
    ''' 锁定界面
    ''' </summary>
    Sub Lock()
        ' Disables the time, minute, file and browse inputs, so a row can only be changed after
        ' add or edit calls Unlock.
        ComboBoxShi.Enabled = False
        TextBoxFen.Enabled = False
        TextBoxGq.Enabled = False
        ButtonSelectSong.Enabled = False
    End Sub
    ''' <summary>
    ''' 解锁界面
    ''' </summary>
    Sub Unlock()
        ComboBoxShi.Enabled = True
        TextBoxFen.Enabled = True
        TextBoxGq.Enabled = True
        ButtonSelectSong.Enabled = True
    End Sub
#End Region

#Region "窗体初始化"
    Private Sub Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
    End Sub
    ''' <summary>
    ''' 窗体加载时执行
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The table is filled first, so the bound controls and the timer's row scan have data.
        Me.SongTableAdapter.Fill(Me.SongsDataSet.song)
        ' Under Mono a binding works only once its control has a handle, and the hidden 时间 box gets none by
        ' itself.
        Dim hiddenBoxHandle As IntPtr = TextBoxShijian.Handle
        ' The form opens in view mode; editing needs the add or edit button.
        Lock()
        Me.Show()
        ToolStripStatusLabel1.Text = "Waitting....."
        ' Restores the saved shutdown choices. If the check state changes here, its handler saves
        ' the value it just read.
        ComboBox_shutdownTime.Text = My.Settings.My_ShutdownTime
        CheckBox_ShutDown.Checked = My.Settings.My_Auto_shutdown
    End Sub
    ''' <summary>
    ''' 鼠标在窗体中滑过时执行
    ''' </summary>
    Private Sub Form1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover

    End Sub
#End Region

#Region "窗体控件"
    ''' <summary>
    ''' 保存按钮点击时执行
    ''' </summary>
    Private Sub SongBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SongBindingNavigatorSaveItem.Click
        TextBox_Id.Text = Me.BindingNavigatorPositionItem.Text
        '准备获取分数值
        Dim Fen_Number As String = TextBoxFen.Text
        '如果长度大于1并且第一个字符是0的话，去掉0
        If Fen_Number.Length = 2 AndAlso Fen_Number.Substring(0, 1) = "0" Then
            Fen_Number = Fen_Number.Substring(1, 1)
        End If
        Dim Time_Number As String = ComboBoxShi.Text + ":" + Fen_Number
        TextBoxShijian.Text = Time_Number
        ' Validate and EndEdit push pending control values into the current row before Update
        ' runs. This includes the time just written to the hidden time box. Without them the last
        ' edit would not reach the database.
        Me.Validate()
        Me.SongBindingSource.EndEdit()
        Me.SongTableAdapter.Update(Me.SongsDataSet.song)
        ' Scheduled playback resumes only here, once the save has run.
        Lock()
        '更新数据库
        Me.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' 选择歌曲文件按钮点击时执行
    ''' </summary>
    Private Sub ButtonSelectsong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectSong.Click
        Me.OpenFileDialog1.Filter = "Mp3文件|*.mp3|所有文件|*.*"
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.TextBoxGq.Text = Me.OpenFileDialog1.FileName()
        End If
    End Sub
#End Region

#Region "计时器"
    ' The minute (H:M) in which the tick last played a row, so that a row plays once in its minute.
    Private playedKey As String
    ' The hour in which the tick last started the shutdown, so that it starts and asks once in that hour.
    Private shutdownHour As Date
    ''' <summary>
    ''' 计时器到时间时触发的事件
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' 3 is the player's playState value for playing.
        Const WMPPlayState_Playing As Integer = 3
        Dim i As Integer
        '当前时间的文本
        Dim keystr As String = Now.Hour & ":" & Now.Minute
        Dim songTime As String '歌曲时间
        Dim songUrl As String '歌曲链接
        Dim playState As Integer '播放索引
        playState = MediaPlayer1.playState
        Dim NowDayOfWeek

        NowDayOfWeek = Now.DayOfWeek '星期几

        Debug.Print(NowDayOfWeek)


        '如果周六不播放，直接返回
        If NowDayOfWeek = DayOfWeek.Saturday And CheckBox_zhou6.Checked Then
            Exit Sub
        End If

        '如果周日不播放，直接返回
        If NowDayOfWeek = DayOfWeek.Sunday And CheckBox_zhou7.Checked Then
            Exit Sub
        End If

        Debug.Print(CheckBox_ShutDown.Checked & Now.Hour & "----" & Me.ComboBox_shutdownTime.Text)
        ' The hour text is compared only after IsNumeric passes. shutdownHour holds today's date
        ' plus the hour, for example 17:00. Later ticks in that hour see it equal and skip, and on
        ' the next day the date differs, so the shutdown can start again.
        If CheckBox_ShutDown.Checked AndAlso IsNumeric(ComboBox_shutdownTime.Text) AndAlso Now.Hour = ComboBox_shutdownTime.Text AndAlso shutdownHour <> Today.AddHours(Now.Hour) Then
            shutdownHour = Today.AddHours(Now.Hour)
            ' The shutdown is forced after a 450-second delay. The message box blocks this tick
            ' until answered, and Cancel aborts the pending shutdown with shutdown -a.
            Shell("cmd /c shutdown -s -f -t 450", , False)
            If MsgBox("系统将在5分钟内关闭，要取消关机请按【取消】按钮", MsgBoxStyle.OkCancel) = vbCancel Then
                Shell("cmd /c shutdown -a", , False)
            End If
        End If

        '遍历所有歌曲
        For i = 0 To Me.SongsDataSet.Tables("song").Rows.Count - 1
            ' An error while reading one row does not stop the scan of the others; an empty 时间 or 歌曲 reads as "".
            On Error Resume Next
            ' Columns are read by index: 1 is the time, 2 the file path and 3 the status. Changing
            ' the table's column order changes what is read.
            songTime = Me.SongsDataSet.Tables("song").Rows(i).Item(1) & ""
            songUrl = Me.SongsDataSet.Tables("song").Rows(i).Item(2) & ""
            Debug.Print(songTime & "NowTime" & keystr & "_" & playState)
            ' The first status item shows each scanned path in turn.
            StatusStrip1.Items(0).Text = songUrl
            '如果歌曲时间与当前时间相同，则将链接设置为MEDIAPLAYER的URL，同时将当前状态状态栏文字赋予播放盒的文本
            '必须增加判断当前处于停止状态时才执行搜寻
            If songTime = keystr And Not (playState = WMPPlayState_Playing) And keystr <> playedKey Then
                playedKey = keystr
                MediaPlayer1.URL = songUrl
                ToolStripStatusLabel1.Text = songTime & "已经播放：" & songUrl
                ' The status is set only in the in-memory table. It reaches the database only when
                ' save later calls Update.
                SongsDataSet.Tables("song").Rows(i).Item(3) = "已播放"
                Exit For
            End If

        Next i

    End Sub
#End Region

#Region "工具栏按钮"


    Private Sub SongBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles SongBindingSource.ListChanged
        ' Mono's BindingSource stays on the old row after 新添, and its grid shows a saved new row twice until the
        ' list is read again: the new row becomes the current one and the grid is read again, as on Windows.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then
            SongBindingSource.Position = e.NewIndex
            ' BeginInvoke defers the reset until the current list-change notification has
            ' finished.
            BeginInvoke(Sub() SongBindingSource.ResetBindings(False))
        End If
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Unlock()
        ' Stopping the timer keeps a row from playing while it is being edited.
        Me.Timer1.Enabled = False
        ' The Id box takes the navigator's position text, the same as on save.
        TextBox_Id.Text = Me.BindingNavigatorPositionItem.Text
    End Sub
    ''' <summary>
    ''' 编辑按钮点击时执行
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Edit.Click
        Unlock()
        Me.Timer1.Enabled = False
    End Sub


    Private Sub TextBoxShijian_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxShijian.TextChanged

    End Sub
    ''' <summary>
    ''' 导出MDB数据库
    ''' </summary>
    Private Sub ToolStrip_Out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Out.Click
        Me.SaveFileDialog1.Filter = "*.gbb|*.Gbb"
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Overwrites any file at the chosen path with the current songs.mdb from the startup
            ' folder.
            My.Computer.FileSystem.CopyFile(Application.StartupPath & "\songs.mdb", Me.SaveFileDialog1.FileName, True)
            MsgBox("已成功导出数据到：" & Me.SaveFileDialog1.FileName)
        End If

    End Sub
    ''' <summary>
    ''' 导入MDB数据库
    ''' </summary>
    Private Sub ToolStrip_In_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_In.Click
        Me.OpenFileDialog1.Filter = "*.gbb|*.gbb|所有文件|*.*"
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Replaces songs.mdb in the startup folder with the chosen file.
            My.Computer.FileSystem.CopyFile(Me.OpenFileDialog1.FileName, Application.StartupPath & "\songs.mdb", True)
        End If
        ' The reload, the relock and the message run whether or not a file was chosen.
        Me.SongTableAdapter.Fill(Me.SongsDataSet.song)
        Lock()
        MsgBox("数据导入执行完毕！")
    End Sub
#End Region

#Region "时间选择评"
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TextBoxFen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFen.Click
        ' Selecting the whole minute text lets a click followed by typing replace it.
        TextBoxFen.SelectAll()
    End Sub

    Private Sub TextBoxFen_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxFen.MouseClick


    End Sub

    Private Sub TextBoxFen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFen.TextChanged

    End Sub

    Private Sub ComboBoxShi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxShi.SelectedIndexChanged

    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

#End Region

#Region "右下试听按钮"
    ''' <summary>
    ''' 试听按钮单击时执行
    ''' </summary>
    Private Sub Button_PlayCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PlayCurrent.Click
        ' Errors from an invalid or empty path are ignored, so the label still shows the name.
        On Error Resume Next
        Dim SongName As String = TextBoxGq.Text
        Me.MediaPlayer1.URL = SongName
        Me.ToolStripStatusLabel1.Text = "正在播放：" & SongName
    End Sub
#End Region

#Region "窗体菜单栏"
    ''' <summary>
    ''' 菜单栏单击时执行
    ''' </summary>
    Private Sub ToolStrip_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_about.Click
        FormAbout.Show()
    End Sub

#End Region

#Region "自动关机"
    Private Sub CheckBox_ShutDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ShutDown.CheckedChanged
        ' Each change is saved at once and read back into the checkbox by Form1_Load.
        My.Settings.My_Auto_shutdown = CheckBox_ShutDown.Checked
        My.Settings.Save()

    End Sub
    Private Sub ComboBox_shutdownTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_shutdownTime.SelectedIndexChanged
        ' The text is stored as typed and is only used by the tick once IsNumeric accepts it.
        My.Settings.My_ShutdownTime = ComboBox_shutdownTime.Text
        My.Settings.Save()
    End Sub
#End Region
End Class
