''' <summary>
''' Exercises the main form end to end against a small disc folder that the constructor writes under
''' the temp directory, and xUnit gives each test a fresh instance, form and folder, removed again
''' in Dispose. Drop pushes paths into the grid's drag-drop handler, and Row flattens a grid row
''' into one pipe-joined string so each assert checks a whole row. The tests click toolbar and menu
''' items, then read back the status bar, grid, clipboard, saved CSV and the Shared settings in
''' rplsViewerProc.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' A random folder name keeps each test's disc apart, so Dispose can delete it whole.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly main As New frmMain

    Public Sub New()
        ' These two settings are Shared and outlive each form, so a header toggle or save path
        ' from an earlier test would otherwise leak into this one.
        rplsViewerProc.withHeader = False
        rplsViewerProc.saveFileName = ""
        ' A disc whose info.bdav and PLAYLIST lie under BDAV, with ARIB text: JIS kanji by default,
        ' the alphanumeric set after LS1 (14).
        Directory.CreateDirectory(Path.Combine(dir, "BDAV", "PLAYLIST"))
        ' The four bytes after the 4 at offset 64 are the text the drop test expects as the disc
        ' name.
        Dim info(127) As Byte
        Put(info, 64, 4, &H4F, &H3F, &H32, &H68)
        File.WriteAllBytes(Path.Combine(dir, "BDAV", "info.bdav"), info)
        ' Playlist 00001 fills every text field; 00002 has an empty detail, which shows as the
        ' empty cell in its expected row.
        WritePlaylist("00001",
                      {&H20, &H13, &H12, &H27, &H21, &H30, &H5, &H1, &H30, &H0, &H1, &H3, &H2, &H5, &H4, &H1},
                      {&H23, &H4E, &H23, &H48, &H23, &H4B}, {&H25, &H4B, &H25, &H65, &H21, &H3C, &H25, &H39},
                      {&H3E, &H5C, &H3A, &H59}, {14, &H4D, &H6F, &H72, &H65})
        WritePlaylist("00002",
                      {&H20, &H14, &H1, &H2, &H6, &H0, &H0, &H0, &H15, &H30, &H0, &H1, &H0, &H2, &H4, &H2},
                      {14, &H41, &H42, &H43}, {&H45, &H37, &H35, &H24}, {}, {14, &H58})
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
        ' The recursive delete also removes any CSV or log file that a test wrote into the folder.
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' CByte throws for values outside 0 to 255, so a caller must split larger numbers into bytes
    ''' first.
    ''' </summary>
    Private Shared Sub Put(buf() As Byte, offset As Integer, ParamArray bytes() As Integer)
        For i As Integer = 0 To bytes.Length - 1
            buf(offset + i) = CByte(bytes(i))
        Next
    End Sub

    ' Date, duration, maker, model and channel are the 16 bytes from 50; then channel name (67),
    ' name (88), detail (344) and detail 2 up to a zero byte.
    Private Sub WritePlaylist(number As String, fields() As Integer, channelName() As Integer,
                              name() As Integer, detail() As Integer, detail2() As Integer)
        ' The buffer starts zeroed, so the byte after detail 2 is the zero that ends it, as long
        ' as 346 plus both detail lengths stays below 512.
        Dim buf(511) As Byte
        Put(buf, 50, fields)
        ' Channel name and name each carry a one-byte length in front of their text.
        Put(buf, 67, channelName.Length)
        Put(buf, 68, channelName)
        Put(buf, 88, name.Length)
        Put(buf, 89, name)
        ' The detail length takes two bytes, high byte first: a 4-byte detail writes 0 then 4.
        Put(buf, 344, detail.Length >> 8, detail.Length And &HFF)
        Put(buf, 346, detail)
        ' Detail 2 has no length and follows detail directly.
        Put(buf, 346 + detail.Length, detail2)
        File.WriteAllBytes(Path.Combine(dir, "BDAV", "PLAYLIST", number & ".rpls"), buf)
    End Sub

    Private Sub Drop(path As String)
        ' Dropping a file still yields a single row, so only the first path in the list is read.
        Dim data As New DataObject(DataFormats.FileDrop, New String() {path, dir})
        ' OnDragDrop is not public, so reflection calls it on the grid, raising DragDrop without a
        ' real mouse drag.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(main.DataGridView1, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
    End Sub

    Private Function Row(index As Integer) As String
        ' CStr turns an empty cell's Nothing into "", which is why row 00002 contains "||".
        Return String.Join("|", main.DataGridView1.Rows(index).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
    End Function

    <Fact>
    Public Sub DropOfABdavFolderShowsItsPlaylists()
        Drop(dir)
        Assert.Equal("録画", main.tbDiskName.Text)
        Assert.Equal(2, main.DataGridView1.RowCount)
        Assert.Equal("00001|2013/12/27 21:30:05|01:30:00|1025|ＮＨＫ|ニュース|詳細|More|259|517", Row(0))
        Assert.Equal("00002|2014/01/02 06:00:00|00:15:30|1026|ABC|天気||X|1|2", Row(1))
        Assert.True(main.上書き保存SToolStripButton.Enabled AndAlso main.コピーCToolStripButton.Enabled)
        Assert.Equal("ファイルを読み込みました。", main.tsslMain.Text)
    End Sub

    <Fact>
    Public Sub SingleFileAndFolderWithoutPlaylists()
        Drop(Path.Combine(dir, "BDAV", "PLAYLIST", "00002.rpls"))
        Assert.Equal("", main.tbDiskName.Text)
        Assert.Equal(1, main.DataGridView1.RowCount)
        Assert.Equal("00002|2014/01/02 06:00:00|00:15:30|1026|ABC|天気||X|1|2", Row(0))

        ' No playlists are found here: the status text changes, but the row loaded before stays in
        ' the grid.
        Drop(Directory.CreateDirectory(Path.Combine(dir, "empty")).FullName)
        Assert.Equal("rplsファイルが見つかりませんでした。", main.tsslMain.Text)
        Assert.Equal(1, main.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub SaveWritesQuotedRowsWithTheHeaderWhenItIsOn()
        Drop(dir)
        rplsViewerProc.saveFileName = Path.Combine(dir, "out.csv")
        ' Every field is quoted and comma-separated, and every line, the last one included, ends
        ' with NewLine.
        Dim rows As String = """00001"",""2013/12/27 21:30:05"",""01:30:00"",""1025"",""ＮＨＫ"",""ニュース"",""詳細"",""More"",""259"",""517""" & Environment.NewLine &
                             """00002"",""2014/01/02 06:00:00"",""00:15:30"",""1026"",""ABC"",""天気"","""",""X"",""1"",""2""" & Environment.NewLine

        main.上書き保存SToolStripMenuItem.PerformClick()
        Assert.Equal(rows, File.ReadAllText(rplsViewerProc.saveFileName, System.Text.Encoding.Default))
        Assert.Equal("ファイルを保存しました。", main.tsslMain.Text)

        ' The flag is set from the menu and the save starts from the toolbar, so both routes must
        ' use the same setting.
        main.ヘッダ付きで出力HToolStripMenuItem.PerformClick()
        main.上書き保存SToolStripButton.PerformClick()
        Assert.Equal("""No."",""録画日時"",""録画時間"",""Ch."",""放送局名"",""名称"",""詳細"",""詳細2"",""メーカー"",""機種""" & Environment.NewLine & rows,
                     File.ReadAllText(rplsViewerProc.saveFileName, System.Text.Encoding.Default))
    End Sub

    <Fact>
    Public Sub HeaderToggleKeepsAllThreeItemsTogether()
        main.ヘッダ付きで出力HToolStripButton.PerformClick()
        Assert.True(rplsViewerProc.withHeader)
        Assert.True(main.ヘッダ付きで出力HToolStripButton.Checked AndAlso main.ヘッダ付きで出力HToolStripMenuItem.Checked AndAlso main.ヘッダ付きで出力HToolStripMenuItem1.Checked)
        main.ヘッダ付きで出力HToolStripButton.PerformClick()
        Assert.False(main.ヘッダ付きで出力HToolStripButton.Checked OrElse main.ヘッダ付きで出力HToolStripMenuItem.Checked OrElse main.ヘッダ付きで出力HToolStripMenuItem1.Checked)
    End Sub

    <Fact>
    Public Sub NewClearsTheTable()
        Drop(dir)
        ' Besides clearing the table, New puts the version text back into the status bar.
        main.新規作成NToolStripButton.PerformClick()
        Assert.Equal("", main.tbDiskName.Text)
        Assert.Equal(0, main.DataGridView1.RowCount)
        Assert.False(main.上書き保存SToolStripMenuItem.Enabled OrElse main.名前を付けて保存AToolStripMenuItem.Enabled OrElse main.コピーCToolStripButton.Enabled)
        Assert.Equal(rplsViewerProc.version_text, main.tsslMain.Text)
    End Sub

    <Fact>
    Public Sub CopyPutsTheSelectedCellsOnTheClipboard()
        ' With nothing to copy and no cell being edited, the context menu's Copy does nothing.
        Dim status As String = main.tsslMain.Text
        ' An unchanged status text is the sign that this Copy did nothing.
        main.コピーCToolStripMenuItem1.PerformClick()
        Assert.Equal(status, main.tsslMain.Text)

        Drop(dir)
        main.DataGridView1.SelectAll()
        main.コピーCToolStripMenuItem.PerformClick()
        Assert.Equal("クリップボードにコピーしました。", main.tsslMain.Text)
        Dim rows As String = Row(0).Replace("|", vbTab) & Environment.NewLine & Row(1).Replace("|", vbTab)
        Assert.Equal(rows, Clipboard.GetText())

        main.ヘッダ付きで出力HToolStripMenuItem.PerformClick()
        main.コピーCToolStripButton.PerformClick()
        ' The header row and the row headers come with the header option.
        Dim header As String = String.Join(vbTab, {"", "No.", "録画日時", "録画時間", "Ch.", "放送局名", "名称", "詳細", "詳細2", "メーカー", "機種"})
        ' With the header option, each line gains a leading tab for the empty row-header cell, and
        ' the header line begins with an empty cell as well.
        Assert.Equal(header & Environment.NewLine & vbTab & rows.Replace(Environment.NewLine, Environment.NewLine & vbTab),
                     Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub AboutOpensFromHelpItsLinksStartTheirTargetsAndOKHidesIt()
        Dim log As String = Path.Combine(dir, "xdg-open.log")
        ' The test expects each link target to be written as one line to the file this variable
        ' names.
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", log)
        Dim about As frmAbout = Nothing
        ' ShowDialog runs its own message loop, which runs this once the form is up.
        main.BeginInvoke(New MethodInvoker(
            Sub()
                ' Single throws unless exactly one About form is open at that moment.
                about = Application.OpenForms.OfType(Of frmAbout).Single()
                about.btnOK.PerformClick()
            End Sub))
        ' ShowDialog returns only after the queued OK click has closed the form, so about is set
        ' by the time the assert runs.
        main.ヘルプLToolStripButton.PerformClick()
        Assert.False(about.Visible)

        For Each link As LinkLabel In {about.llURL, about.llEMail, about.llERB}
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Next
        ' The targets may be written after the clicks return, so the loop polls for up to 10
        ' seconds; if time runs out, the assert below fails on the file's contents.
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until File.Exists(log) AndAlso File.ReadAllLines(log).Length = 3 OrElse Now > deadline
            Threading.Thread.Sleep(50)
        Loop
        Dim targets() As String = File.ReadAllLines(log)
        ' The lines may arrive in any order, so they are sorted ordinally before the comparison.
        Array.Sort(targets, StringComparer.Ordinal)
        Assert.Equal({"http://www.author.example/", "http://www.erb.jp/", "mailto:author@mail.example"}, targets)
    End Sub

End Class
