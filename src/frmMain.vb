' A Windows Forms viewer that lists the playlists of a BDAV folder: it reads a disk name from
' info.bdav and one grid row per .rpls file, then copies the grid or saves it as CSV. Every path
' in (a command-line argument at load, a dropped file or folder, or the folder dialog) goes
' through OpenFiles. OpenFiles finds the files with GetInfoFile and GetRplsFiles, decodes fixed
' byte offsets into the playlists array and fills DataGridView1 row by row. Save and copy stay
' disabled until a load succeeds. Both read the grid rather than the array and share the
' withHeader toggle, while saveFileName remembers the last Save As target. Most commands have
' several menu items or buttons whose handlers forward to one implementation.
Imports System.IO

Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only these six columns get a fixed width here; the other columns keep the widths set in
        ' the designer.
        Me.DataGridView1.Columns("numberColumn").Width = 46
        Me.DataGridView1.Columns("recordDateColumn").Width = 111
        Me.DataGridView1.Columns("durationColumn").Width = 78
        Me.DataGridView1.Columns("channelColumn").Width = 46
        Me.DataGridView1.Columns("makerIDColumn").Width = 67
        Me.DataGridView1.Columns("makerModelCodeColumn").Width = 54

        ' Save, Save As and Copy stay off until OpenFiles loads at least one playlist and turns
        ' them on; New turns them off again.
        Me.上書き保存SToolStripMenuItem.Enabled = False
        Me.上書き保存SToolStripButton.Enabled = False
        Me.名前を付けて保存AToolStripMenuItem.Enabled = False
        Me.コピーCToolStripMenuItem.Enabled = False
        Me.コピーCToolStripButton.Enabled = False

        tsslMain.Text = version_text

        ' Element 0 is the program's own path, so command(1) is the first real argument, such as a
        ' folder dropped on the executable; any further arguments are ignored.
        Dim command As String() = Environment.GetCommandLineArgs()
        If IsNothing(command) = False AndAlso command.Length > 1 Then
            OpenFiles(command(1))
        End If

    End Sub

    Private Sub DataGridView1_DragEnter(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DragEventArgs) _
        Handles DataGridView1.DragEnter

        ' Showing None for anything but a file drop keeps DragDrop from firing for other data.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub DataGridView1_DragDrop(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DragEventArgs) _
        Handles DataGridView1.DragDrop

        Dim fileName() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' Only the first dropped item is opened; it may be a folder or a single .rpls file, since
        ' OpenFiles accepts either.
        OpenFiles(fileName(0))

    End Sub

    Private Sub 新規作成NToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 新規作成NToolStripMenuItem.Click
        ' saveFileName is not reset here, so after a later load, Save still writes to the last
        ' chosen file.
        tbDiskName.Text = ""
        DataGridView1.Rows.Clear()

        Me.上書き保存SToolStripMenuItem.Enabled = False
        Me.上書き保存SToolStripButton.Enabled = False
        Me.名前を付けて保存AToolStripMenuItem.Enabled = False
        Me.コピーCToolStripMenuItem.Enabled = False
        Me.コピーCToolStripButton.Enabled = False

        tsslMain.Text = version_text
    End Sub

    ''' <summary>
    ''' The second menu item and the toolbar button share the first menu item's handler, so a change
    ''' to New belongs only there.
    ''' </summary>
    Private Sub 新規作成NToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 新規作成NToolStripMenuItem1.Click
        新規作成NToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 新規作成NToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 新規作成NToolStripButton.Click
        新規作成NToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        Dim path As String = ""
        ' path stays empty unless the dialog returns OK, so OpenFiles is never called with the
        ' empty string.
        If BrowseFolder(path) = Windows.Forms.DialogResult.OK Then
            OpenFiles(path)
        End If
    End Sub

    Private Sub 開くOToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem1.Click
        開くOToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 開くOToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 開くOToolStripButton.Click
        開くOToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 上書き保存SToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 上書き保存SToolStripMenuItem.Click
        ' An empty saveFileName means no Save As has succeeded yet, so Save falls back to Save As,
        ' which asks for and stores a name.
        If saveFileName <> "" Then
            SaveCSVFile(saveFileName)
        Else
            名前を付けて保存AToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub 上書き保存SToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 上書き保存SToolStripMenuItem1.Click
        上書き保存SToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 上書き保存SToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 上書き保存SToolStripButton.Click
        上書き保存SToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub 名前を付けて保存AToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 名前を付けて保存AToolStripMenuItem.Click
        Dim result As DialogResult = SaveFileDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' The name is stored before writing, so later Saves reuse it even if this write fails.
            saveFileName = SaveFileDialog1.FileName
            SaveCSVFile(saveFileName)
        End If
    End Sub

    Private Sub 名前を付けて保存AToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 名前を付けて保存AToolStripMenuItem1.Click
        名前を付けて保存AToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        End
    End Sub

    Private Sub コピーCToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles コピーCToolStripMenuItem.Click
        ' The same withHeader flag decides whether SaveCSVFile writes a header line, so copy and
        ' CSV output stay consistent.
        If withHeader Then
            DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Else
            DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        End If
        ' When the grid yields no clipboard content, the text selected in the cell editor, if a
        ' cell is being edited, is copied instead.
        Dim cbd As DataObject = DataGridView1.GetClipboardContent()
        If IsNothing(cbd) = False Then
            Clipboard.SetDataObject(cbd)
            tsslMain.Text = "クリップボードにコピーしました。"
        ElseIf IsNothing(DataGridView1.EditingControl) = False Then
            ' The cast assumes the cell being edited uses a TextBox editor, as text cells do.
            Dim tbox As TextBox = CType(DataGridView1.EditingControl, TextBox)
            Clipboard.SetDataObject(tbox.SelectedText)
            tsslMain.Text = "クリップボードにコピーしました。"
        End If
    End Sub

    Private Sub コピーCToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles コピーCToolStripMenuItem1.Click
        コピーCToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub コピーCToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles コピーCToolStripButton.Click
        コピーCToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ヘッダ付きで出力HToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ヘッダ付きで出力HToolStripMenuItem.Click
        ' One toggle serves the menu item, the second menu item and the toolbar button, which
        ' refreshWithHeader keeps checked in step.
        refreshWithHeader()
    End Sub

    Private Sub ヘッダ付きで出力HToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ヘッダ付きで出力HToolStripMenuItem1.Click
        ヘッダ付きで出力HToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ヘッダ付きで出力HToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ヘッダ付きで出力HToolStripButton.Click
        ヘッダ付きで出力HToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub バージョン情報AToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles バージョン情報AToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub バージョン情報BToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles バージョン情報BToolStripMenuItem.Click
        バージョン情報AToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ヘルプLToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ヘルプLToolStripButton.Click
        バージョン情報AToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' フォルダブラウザを呼ぶ
    ''' 選択されたフォルダのパスをstring型の変数にセットする。
    ''' </summary>
    ''' <param name="path">選択されたフォルダ（セットする側）</param>
    ''' <returns>DialogResult</returns>
    ''' <remarks>選択されたフォルダのパスをstring型の変数にセットする</remarks>
    Private Function BrowseFolder(ByRef path As String) As Windows.Forms.DialogResult

        ' path is ByRef and is assigned only on OK, so on Cancel the caller's value is left
        ' untouched.
        Dim result As DialogResult = Me.FolderBrowserDialog1.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            'OKならフォルダパスを取得
            path = Me.FolderBrowserDialog1.SelectedPath
        End If
        Return result

    End Function

    ''' <summary>
    ''' Takes either a folder or a single playlist file. Any runtime error jumps to catch_error,
    ''' leaving rows added so far in the grid and the Save and Copy commands in whatever state they
    ''' had.
    ''' </summary>
    Private Sub OpenFiles(ByVal path As String)

        Dim fs As FileStream
        Dim info_file() As String
        ' A bound of 65536 gives 65537 bytes, and each file is read into that buffer from offset
        ' 0, so every fixed offset used below falls inside it.
        Dim info_buf(65536) As Byte
        Dim rpls_files() As String
        Dim rpls_buf(65536) As Byte
        Dim disk_name As String

        ' The handler covers the rest of the procedure, including the per-file loop.
        On Error GoTo catch_error

        'info.bdav 読み込み
        'ディスク名を設定する
        info_file = GetInfoFile(path)

        ' With no info.bdav found, the disk name box is set to empty.
        disk_name = ""

        If IsNothing(info_file) = False AndAlso info_file.Length > 0 Then
            'info.bdavがあった
            fs = New FileStream(info_file(0), FileMode.Open, FileAccess.Read)
            fs.Read(info_buf, 0, info_buf.Length)
            fs.Close()

            'ディスク名の文字数は info_buf(64)。文字は info_buf(65) から始まる。
            disk_name = decodeString(info_buf, info_buf(64), 65)
        End If

        ' playlist がある場合は、そのファイル数分 DataGridView1 に置くrowを増やす。
        rpls_files = GetRplsFiles(path)

        Dim i As Integer
        Dim j As Integer
        Dim detail2_pos As Integer
        Dim detail2_len As Integer
        Dim datagridRow As DataGridViewRow

        ' Returning here, before the text box and grid are touched, leaves the previous listing on
        ' screen when nothing is found.
        If IsNothing(rpls_files) OrElse rpls_files.Length = 0 Then
            tsslMain.Text = "rplsファイルが見つかりませんでした。"
            Exit Sub
        End If

        Me.tbDiskName.Text = disk_name
        ' Clearing is required because rows are addressed by the loop index j, which must match
        ' each newly added row.
        Me.DataGridView1.Rows.Clear()

        ' Each file adds one playlists element, grown with ReDim Preserve, and one grid row, both
        ' at index j.
        For j = 0 To rpls_files.Length - 1

            ' The number is the file name without folder or extension. For ...\01234.rpls,
            ' LastIndexOf gives 0-based positions, so +2 makes Mid start at the 1-based index just
            ' after the last directory separator ("\" on Windows, "/" under Mono on Linux).
            fs = New FileStream(rpls_files(j), FileMode.Open, FileAccess.Read)
            fs.Read(rpls_buf, 0, rpls_buf.Length)
            ' Fields come from fixed offsets. Bytes 50 to 56 hold date and time and bytes 57 to 59
            ' the duration, each byte printed as two hex digits, so 0x01, 0x30, 0x05 becomes
            ' 01:30:05. Maker, model and channel are big-endian pairs at 60, 62 and 64, so 0x04,
            ' 0x12 gives 4*256+18 = 1042. The names are length-prefixed at 67 and 88.
            fs.Close()

            'DataGridViewに行を追加するために
            ReDim Preserve playlists(j)

            'playlist番号
            playlists(j).number = Mid(rpls_files(j), _
                                      rpls_files(j).LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 2, _
                                                        rpls_files(j).LastIndexOf(".") - _
                                                        rpls_files(j).LastIndexOf(System.IO.Path.DirectorySeparatorChar) - 1)

            '録画日時 YYYY/MM/DD hh:mm:ss
            playlists(j).record_date = rpls_buf(50).ToString("X2") & _
                                       rpls_buf(51).ToString("X2") & "/" & _
                                       rpls_buf(52).ToString("X2") & "/" & _
                                       rpls_buf(53).ToString("X2") & " " & _
                                                        rpls_buf(54).ToString("X2") & ":" & _
                                                        rpls_buf(55).ToString("X2") & ":" & _
                                                        rpls_buf(56).ToString("X2")
            '録画時間 hh:mm:ss
            playlists(j).duration = rpls_buf(57).ToString("X2") & ":" & _
                                    rpls_buf(58).ToString("X2") & ":" & _
                                    rpls_buf(59).ToString("X2")

            'チャネル
            playlists(j).channel = (rpls_buf(64) * 256 + rpls_buf(65)).ToString

            'チャネル名
            playlists(j).channel_name = decodeString(rpls_buf, rpls_buf(67), 68)

            '名前 (Null ostring)
            playlists(j).playlist_name = decodeString(rpls_buf, rpls_buf(88), 89)

            '詳細 長さ pos : 0x158 = 344 (16bit)、文字は 346 から
            playlists(j).playlist_detail = decodeString(rpls_buf, (rpls_buf(344) * 256) + rpls_buf(345), 346)

            '詳細2 詳細の直後から（可変長）
            detail2_pos = 346 + (rpls_buf(344) * 256) + rpls_buf(345)

            '詳細2が始まる位置
            i = detail2_pos

            'null-terminatedの位置を探し出す
            While rpls_buf(i) <> 0
                ' The scan stops at the first zero byte; if the byte at detail2_pos is already
                ' zero, detail2 is empty.
                i += 1
            End While

            '詳細2のバイト数
            detail2_len = i - detail2_pos

            ' Example: if bytes 344 and 345 are 0x00 and 0x40, the detail takes 64 bytes at 346 to
            ' 409, detail2 starts at 410, and a zero at 415 gives a length of 5.
            playlists(j).playlist_detail2 = decodeString(rpls_buf, detail2_len, detail2_pos)

            'メーカーID, 機種
            playlists(j).maker_id = (rpls_buf(60) * 256 + rpls_buf(61))
            ' Maker ID and model code are kept as numbers, not strings, and go into the grid as
            ' numbers.
            playlists(j).maker_model_code = (rpls_buf(62) * 256 + rpls_buf(63))

            'DataGridView1し、各項目を表示する。
            datagridRow = New DataGridViewRow

            ' CreateCells builds one cell per grid column so the row matches the grid's layout
            ' before it is added.
            datagridRow.CreateCells(DataGridView1)
            ' Because the grid was cleared before the loop and one row is added per file, the row
            ' just added is at index j.
            DataGridView1.Rows.Add(datagridRow)

            With playlists(j)
                Me.DataGridView1("numberColumn", j).Value = .number
                Me.DataGridView1("recordDateColumn", j).Value = .record_date
                Me.DataGridView1("durationColumn", j).Value = .duration
                Me.DataGridView1("channelColumn", j).Value = .channel
                Me.DataGridView1("channelNameColumn", j).Value = .channel_name
                Me.DataGridView1("nameColumn", j).Value = .playlist_name
                Me.DataGridView1("detailColumn", j).Value = .playlist_detail
                Me.DataGridView1("detailColumn2", j).Value = .playlist_detail2
                Me.DataGridView1("makerIDColumn", j).Value = .maker_id
                Me.DataGridView1("makerModelCodeColumn", j).Value = .maker_model_code
            End With
        Next

        Me.上書き保存SToolStripMenuItem.Enabled = True
        Me.上書き保存SToolStripButton.Enabled = True
        Me.名前を付けて保存AToolStripMenuItem.Enabled = True
        Me.コピーCToolStripMenuItem.Enabled = True
        Me.コピーCToolStripButton.Enabled = True

        tsslMain.Text = "ファイルを読み込みました。"

        Exit Sub

' On error only the status text changes; the disk name and any rows already written stay.
catch_error:
        tsslMain.Text = "エラーが発生しました。 :" & Err.Description

    End Sub

    ''' <summary>
    ''' Looks in path itself, then in path\BDAV. It returns Nothing if neither holds info.bdav,
    ''' including when path is a file or missing, because Resume Next swallows those GetFiles
    ''' errors.
    ''' </summary>
    Private Function GetInfoFile(ByVal path As String) As String()

        Dim sysfile() As String

        'info.bdavを検索する。
        '1)フォルダ内にあるならそれを拾う
        On Error Resume Next

        sysfile = Directory.GetFiles(path, "info.bdav", SearchOption.TopDirectoryOnly)

        On Error GoTo 0

        ' sysfile is still Nothing if the first GetFiles raised an error, so the fallback also
        ' runs in that case.
        If IsNothing(sysfile) OrElse sysfile.Length = 0 Then
            On Error Resume Next

            sysfile = Directory.GetFiles(System.IO.Path.Combine(path, "BDAV"), "info.bdav", SearchOption.TopDirectoryOnly)

            On Error GoTo 0
        End If

        If IsNothing(sysfile) = False AndAlso sysfile.Length > 0 Then
            'info.bdavが見つかった。
            GetInfoFile = sysfile
        End If

    End Function

    ''' <summary>
    ''' Searches path, then path\PLAYLIST, then path\BDAV\PLAYLIST, and stops at the first that
    ''' yields .rpls files. If none does and path is an existing file, that file alone is returned;
    ''' otherwise the result is Nothing. GetFiles does not guarantee sorted order, so rows follow
    ''' whatever order it returns.
    ''' </summary>
    Private Function GetRplsFiles(ByVal path As String) As String()

        Dim sysfiles() As String
        Dim result(0) As String

        '*.rplsを検索する。
        '1)フォルダ内にあるならそれを拾う
        On Error Resume Next

        sysfiles = Directory.GetFiles(path, "*.rpls", SearchOption.TopDirectoryOnly)

        On Error GoTo 0

        If IsNothing(sysfiles) OrElse sysfiles.Length = 0 Then
            On Error Resume Next

            sysfiles = Directory.GetFiles(System.IO.Path.Combine(path, "PLAYLIST"), "*.rpls", SearchOption.TopDirectoryOnly)

            On Error GoTo 0
        End If

        If IsNothing(sysfiles) OrElse sysfiles.Length = 0 Then
            On Error Resume Next

            sysfiles = Directory.GetFiles(System.IO.Path.Combine(System.IO.Path.Combine(path, "BDAV"), "PLAYLIST"), "*.rpls", SearchOption.TopDirectoryOnly)

            On Error GoTo 0
        End If

        If IsNothing(sysfiles) OrElse sysfiles.Length = 0 Then
            ' A single file is accepted without checking its extension; OpenFiles then reads it as
            ' a playlist.
            If System.IO.File.Exists(path) Then
                sysfiles = result
                sysfiles(0) = path
                GetRplsFiles = sysfiles
            End If
        Else
            GetRplsFiles = sysfiles
        End If

    End Function

    ''' <summary>
    ''' Overwrites fileName with every grid row, each field wrapped in double quotes and separated
    ''' by commas, using Encoding.Default.
    ''' </summary>
    Private Sub SaveCSVFile(ByVal fileName As String)

        ' The writer is opened before the error handler is set, so a failure to open the file is
        ' not caught here and reaches the calling click handler.
        Dim sw As New System.IO.StreamWriter(fileName, False, System.Text.Encoding.Default)

        On Error GoTo catch_error

        Dim i As Integer

        If withHeader Then
            sw.WriteLine("""" & Me.DataGridView1.Columns("numberColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("recordDateColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("durationColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("channelColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("channelNameColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("nameColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("detailColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("detailColumn2").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("makerIDColumn").HeaderText & """,""" & _
                                Me.DataGridView1.Columns("makerModelCodeColumn").HeaderText & """")
        End If

        For i = 0 To Me.DataGridView1.RowCount - 1
            ' The + operator joins the cell values and quote characters into one line per row.
            sw.WriteLine(""""c + Me.DataGridView1.Rows(i).Cells("numberColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("recordDateColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("durationColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("channelColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("channelNameColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("nameColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("detailColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("detailColumn2").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("makerIDColumn").Value + """"c + "," + """"c + _
                                Me.DataGridView1.Rows(i).Cells("makerModelCodeColumn").Value + """"c)
        Next
        sw.Close()

        tsslMain.Text = "ファイルを保存しました。"
        Exit Sub

catch_error:
        tsslMain.Text = "エラーが発生しました。 :" & Err.Description
        ' Close releases the file even when it fails again on the rows left unwritten; that error
        ' is ignored.
        On Error GoTo -1
        On Error Resume Next
        sw.Close()

    End Sub

    Private Sub refreshWithHeader()

        ' Flips the flag, then sets all three checked states from it so none of them can show a
        ' different state.
        If withHeader Then
            withHeader = False
        Else
            withHeader = True
        End If
        Me.ヘッダ付きで出力HToolStripMenuItem.Checked = withHeader
        Me.ヘッダ付きで出力HToolStripMenuItem1.Checked = withHeader
        Me.ヘッダ付きで出力HToolStripButton.Checked = withHeader

    End Sub

End Class
