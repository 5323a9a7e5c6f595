Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports 校园广播

' Drives the real main window as the program shows it, over songs.mdb in the test's folder. Dialogs and
' message boxes are forms under Mono: a timer answers them in the order they were queued.
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' The test run's base directory: songs.mdb is reset and read here, and the shutdown test finds
    ''' the stubs folder four levels above it.
    ''' </summary>
    Private ReadOnly folder As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Scripted answers for modal dialogs, used first in, first out. A test must queue them before
    ''' the click that opens the dialog, because PerformClick does not return until that dialog
    ''' closes.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' A Windows Forms timer, so AnswerDialog runs on the UI thread while a modal dialog pumps
    ''' messages, checking every 200 ms.
    ''' </summary>
    Private ReadOnly answerTimer As New Timer With {.Interval = 200}
    Private form As Form_main

    Public Sub New()
        ' Each test starts from an empty database by overwriting songs.mdb with empty.mdb.
        File.Copy(Path.Combine(folder, "empty.mdb"), Path.Combine(folder, "songs.mdb"), True)
        AddHandler answerTimer.Tick, AddressOf AnswerDialog
        answerTimer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerTimer.Dispose()
        ' The collection is copied with ToList first, because closing a form removes it from
        ' Application.OpenForms while the loop is running.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            open.Close()
        Next
    End Sub

    Private Sub AnswerDialog(sender As Object, e As EventArgs)
        ' Acts only when a modal form is open and an answer is waiting. Otherwise the tick does
        ' nothing, so an answer queued early waits for its dialog.
        Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
        If dialog IsNot Nothing AndAlso answers.Count > 0 Then answers.Dequeue()(dialog)
    End Sub

    Private Sub WillChooseFile(name As String)
        ' Writes name into the dialog's second ComboBox and presses its accept button; the tests
        ' rely on that box taking the file name.
        answers.Enqueue(Sub(d)
                            d.Controls.OfType(Of ComboBox)().ElementAt(1).Text = name
                            d.AcceptButton.PerformClick()
                        End Sub)
    End Sub

    Private Sub WillPress(cancel As Boolean)
        ' Used for message boxes and for cancelling a file dialog.
        answers.Enqueue(Sub(d) CType(If(cancel, d.CancelButton, d.AcceptButton), IButtonControl).PerformClick())
    End Sub

    ''' <summary>
    ''' Writes rows straight to songs.mdb through the table adapter before the form loads them,
    ''' leaving the third field Nothing.
    ''' </summary>
    Private Sub Seed(ParamArray rows As String())
        Dim table As New SongsDataSet.songDataTable
        For Each row As String In rows
            ' Each row is given as 时间|歌曲; for example, "8:0|a.mp3" becomes time "8:0" and song
            ' "a.mp3".
            table.AddsongRow(row.Split("|"c)(0), row.Split("|"c)(1), Nothing)
        Next
        Dim adapter As New SongsDataSetTableAdapters.songTableAdapter
        adapter.Update(table)
    End Sub

    ' The rows that a fresh Fill reads from songs.mdb, as 时间|歌曲.
    Private Function FileRows() As String()
        ' A new table and adapter read the file itself, so unsaved rows held by the form are not
        ' counted.
        Dim table As New SongsDataSet.songDataTable
        Dim adapter As New SongsDataSetTableAdapters.songTableAdapter
        adapter.Fill(table)
        Return table.Rows.Cast(Of SongsDataSet.songRow).Select(Function(r) r.时间 & "|" & r.歌曲).ToArray()
    End Function

    Private Function Song(name As String, bytes As Integer) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), name)
        ' The player treats the file as playing for bytes / 16,000 seconds. So 160000 bytes plays
        ' for 10 seconds, and 10 bytes ends almost at once.
        IO.File.WriteAllBytes(file, New Byte(bytes - 1) {})
        Return file
    End Function

    Private Sub Start()
        form = New Form_main()
        form.Show()
        ' Lets pending messages run, so the Load handler has filled the grid before the test
        ' asserts.
        Application.DoEvents()
    End Sub

    ' Runs one minute's tick of Timer1 as the timer would, with the weekend boxes unticked so that any day plays.
    Private Sub Tick()
        form.CheckBox_zhou6.Checked = False
        form.CheckBox_zhou7.Checked = False
        ' OnTick is protected, so reflection raises Timer1's Tick at once instead of waiting a
        ' minute.
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.Timer1, {EventArgs.Empty})
    End Sub

    ' The time the tick looks for, away from the end of the minute so that the tick sees the same one.
    Private Function NowKey() As String
        ' From second 57 on, sleeping 4 s moves into the next minute, so the key and the tick see
        ' the same minute. There are no leading zeros: 9:05 gives "9:5".
        If Now.Second >= 57 Then Threading.Thread.Sleep(4000)
        Return Now.Hour & ":" & Now.Minute
    End Function

    <Fact>
    Public Sub StartListsTheRowsOfSongsMdbWithTheFieldsLocked()
        Seed("8:0|a.mp3", "9:30|b.mp3")
        Start()
        Assert.Equal("简易校园广播控制系统-陈常敬制作", form.Text)
        Assert.Equal(2, form.SongDataGridView.RowCount)
        Assert.Equal("9:30", form.SongDataGridView.Rows(1).Cells(1).Value)
        Assert.Equal("b.mp3", form.SongDataGridView.Rows(1).Cells(2).Value)
        ' Or on Booleans evaluates every operand, so this fails if any of the four editing
        ' controls is enabled.
        Assert.False(form.TextBoxGq.Enabled Or form.ComboBoxShi.Enabled Or form.TextBoxFen.Enabled Or form.ButtonSelectSong.Enabled)
        Assert.Equal("Waitting.....", form.ToolStripStatusLabel1.Text)
        Assert.Equal(校园广播.My.MySettings.Default.My_Auto_shutdown, form.CheckBox_ShutDown.Checked)
        Assert.Equal(校园广播.My.MySettings.Default.My_ShutdownTime, form.ComboBox_shutdownTime.Text)
    End Sub

    <Fact>
    Public Sub AddedRowIsWrittenToSongsMdbAsHourColonMinute()
        Dim file As String = Song("bell.mp3", 10)
        Seed("9:0|a.mp3")
        Start()
        ' Adding a row unlocks the editing controls and stops Timer1 until the row is saved.
        form.BindingNavigatorAddNewItem.PerformClick()
        Assert.True(form.TextBoxGq.Enabled)
        Assert.False(form.Timer1.Enabled)
        form.ComboBoxShi.Text = "8"
        ' The minute is typed as "05" but saved as 5, so the stored time reads "8:5".
        form.TextBoxFen.Text = "05"
        ' Queued before the click because ButtonSelectSong opens a modal file dialog.
        WillChooseFile(file)
        form.ButtonSelectSong.PerformClick()
        Assert.Equal(file, form.TextBoxGq.Text)
        form.SongBindingNavigatorSaveItem.PerformClick()
        ' The new row is written after the existing one.
        Assert.Equal({"9:0|a.mp3", "8:5|" & file}, FileRows())
        ' Lets the form finish refreshing after the save before the grid and controls are checked.
        Application.DoEvents()
        Assert.Equal(2, form.SongDataGridView.RowCount)
        Assert.False(form.TextBoxGq.Enabled)
        Assert.True(form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub EditedRowIsChangedInSongsMdb()
        Seed("8:0|a.mp3", "9:0|b.mp3")
        Start()
        form.BindingNavigatorMoveNextItem.PerformClick()
        form.ToolStrip_Edit.PerformClick()
        ' Cancelling the file dialog leaves the song box holding b.mp3, the current second row.
        WillPress(True)
        form.ButtonSelectSong.PerformClick()
        Assert.Equal("b.mp3", form.TextBoxGq.Text)
        form.ComboBoxShi.Text = "10"
        form.TextBoxFen.Text = "30"
        form.TextBoxGq.Text = "c.mp3"
        form.SongBindingNavigatorSaveItem.PerformClick()
        Assert.Equal({"8:0|a.mp3", "10:30|c.mp3"}, FileRows())
    End Sub

    <Fact>
    Public Sub DeletedRowIsGoneFromSongsMdb()
        Seed("8:0|a.mp3", "9:0|b.mp3", "10:0|c.mp3")
        Start()
        ' Delete acts on the current row, which is the first after loading, so a.mp3 goes.
        form.BindingNavigatorDeleteItem.PerformClick()
        form.SongBindingNavigatorSaveItem.PerformClick()
        Assert.Equal({"b.mp3", "c.mp3"}, FileRows().Select(Function(r) r.Split("|"c)(1)))
    End Sub

    <Fact>
    Public Sub NavigatorMovesBetweenRows()
        Seed("8:0|a.mp3", "9:0|b.mp3", "10:0|c.mp3")
        Start()
        form.BindingNavigatorMoveLastItem.PerformClick()
        ' The position box counts from 1, so the last of three rows shows "3".
        Assert.Equal({"3", "c.mp3"}, {form.BindingNavigatorPositionItem.Text, form.TextBoxGq.Text})
        form.BindingNavigatorMovePreviousItem.PerformClick()
        Assert.Equal({"2", "b.mp3"}, {form.BindingNavigatorPositionItem.Text, form.TextBoxGq.Text})
        form.BindingNavigatorMoveFirstItem.PerformClick()
        Assert.Equal({"1", "a.mp3"}, {form.BindingNavigatorPositionItem.Text, form.TextBoxGq.Text})
        form.BindingNavigatorMoveNextItem.PerformClick()
        Assert.Equal({"2", "b.mp3"}, {form.BindingNavigatorPositionItem.Text, form.TextBoxGq.Text})
    End Sub

    <Fact>
    Public Sub TickPlaysTheFirstRowDueNow()
        ' Both files play for 10 seconds, so the chosen song is still playing when the assertions
        ' run.
        Dim first As String = Song("bell1.mp3", 160000), second As String = Song("bell2.mp3", 160000)
        Dim key As String = NowKey()
        ' Two rows share the current minute; only the first of them, grid row 1, should play.
        Seed("0:0|" & second, key & "|" & first, key & "|" & second)
        Start()
        form.ComboBox_shutdownTime.Text = ""
        Tick()
        Assert.Equal(first, form.MediaPlayer1.URL)
        Assert.Equal(key & "已经播放：" & first, form.ToolStripStatusLabel1.Text)
        ' Cell 3 marks the row that was played, and the second due row stays DBNull.
        Assert.Equal("已播放", form.SongDataGridView.Rows(1).Cells(3).Value)
        Assert.Equal(DBNull.Value, form.SongDataGridView.Rows(2).Cells(3).Value)
        ' A tick later in the same minute, once the song has ended, doesn't play it again.
        form.MediaPlayer1.URL = ""
        Tick()
        Assert.Equal("", form.MediaPlayer1.URL)
    End Sub

    <Fact>
    Public Sub PreviewPlaysTheSongBoxFileAndTheTickWaitsForIt()
        Dim file As String = Song("bell1.mp3", 160000)
        Seed(NowKey() & "|" & file)
        Start()
        ' Previewing plays the song box's file. The tick that follows finds the player busy and
        ' leaves the due row unmarked.
        form.Button_PlayCurrent.PerformClick()
        Assert.Equal(file, form.MediaPlayer1.URL)
        Assert.Equal("正在播放：" & file, form.ToolStripStatusLabel1.Text)
        Tick()
        Assert.DoesNotContain("已经播放", form.ToolStripStatusLabel1.Text)
        Assert.Equal(DBNull.Value, form.SongDataGridView.Rows(0).Cells(3).Value)
    End Sub

    <Theory>
    <InlineData(True, "shutdown -s -f -t 450|shutdown -a")>
    <InlineData(False, "shutdown -s -f -t 450")>
    Public Sub TickAtTheShutdownHourStartsTheShutdownAndCancelAbortsIt(cancel As Boolean, expected As String)
        Dim log As String = Path.Combine(Path.GetTempPath(), "cmd.log")
        File.Delete(log)
        ' CMD_LOG, together with a PATH that puts the stubs folder first, makes the shutdown
        ' command the form runs record its arguments in the log.
        Environment.SetEnvironmentVariable("CMD_LOG", log)
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(folder, "../../../../stubs")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Start()
        Try
            form.CheckBox_ShutDown.Checked = True
            form.ComboBox_shutdownTime.Text = CStr(Now.Hour)
            ' One answer is queued for each tick, so any dialog either tick shows is answered. The
            ' expected log shows the shutdown starting only once across the two ticks.
            WillPress(cancel)
            WillPress(cancel)
            Tick()
            Tick()
            ' The stand-in runs apart from the program: wait for its lines, then for any line too many.
            For wait As Integer = 1 To 100
                ' 100 tries of 100 ms cap the wait at about 10 seconds.
                If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= expected.Split("|"c).Length Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Threading.Thread.Sleep(500)
            Assert.Equal(expected.Split("|"c), File.ReadAllLines(log))
        Finally
            ' The box is saved to settings as soon as it changes, so leaving it ticked would carry
            ' into later tests.
            form.CheckBox_ShutDown.Checked = False
        End Try
    End Sub

    <Fact>
    Public Sub ShutdownBoxAndHourAreSavedAtOnceAndRestoredAtStart()
        Start()
        Try
            form.CheckBox_ShutDown.Checked = True
            form.ComboBox_shutdownTime.SelectedItem = "9"
            校园广播.My.MySettings.Default.Reload()
            Assert.True(校园广播.My.MySettings.Default.My_Auto_shutdown)
            Assert.Equal("9", 校园广播.My.MySettings.Default.My_ShutdownTime)
            form.Close()
            ' A new window must restore both values from the settings.
            Start()
            Assert.True(form.CheckBox_ShutDown.Checked)
            Assert.Equal("9", form.ComboBox_shutdownTime.Text)
        Finally
            form.CheckBox_ShutDown.Checked = False
        End Try
    End Sub

    <Fact>
    Public Sub ExportCopiesSongsMdbToTheChosenFile()
        Dim target As String = Path.Combine(Path.GetTempPath(), "export.gbb")
        File.Delete(target)
        Seed("8:0|a.mp3")
        Start()
        WillChooseFile(target)
        ' A second modal window follows the file dialog and is accepted.
        WillPress(False)
        form.ToolStrip_Out.PerformClick()
        ' The export must be a byte-for-byte copy of songs.mdb.
        Assert.Equal(File.ReadAllBytes(Path.Combine(folder, "songs.mdb")), File.ReadAllBytes(target))
    End Sub

    <Fact>
    Public Sub ImportCopiesTheChosenFileOverSongsMdbAndShowsItsRows()
        Dim source As String = Path.Combine(Path.GetTempPath(), "import.gbb")
        Seed("8:0|a.mp3", "9:0|b.mp3")
        ' The seeded file becomes the import source and songs.mdb is reset to empty, so the two
        ' rows can only come from importing.
        File.Copy(Path.Combine(folder, "songs.mdb"), source, True)
        File.Copy(Path.Combine(folder, "empty.mdb"), Path.Combine(folder, "songs.mdb"), True)
        Start()
        ' Entering edit mode first lets the test check that importing locks the fields again.
        form.ToolStrip_Edit.PerformClick()
        WillChooseFile(source)
        WillPress(False)
        form.ToolStrip_In.PerformClick()
        Assert.Equal(2, form.SongDataGridView.RowCount)
        Assert.Equal(2, FileRows().Length)
        Assert.False(form.TextBoxGq.Enabled)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutWindowWithTheProgramsName()
        Start()
        form.ToolStrip_about.PerformClick()
        Dim about As FormAbout = Assert.Single(Application.OpenForms.OfType(Of FormAbout))
        ' The label shows the product name from the assembly information.
        Assert.Equal("简易校园广播控制系统", about.LabelProductName.Text)
    End Sub
End Class
