''' <summary>
''' A Windows Forms window that gathers JPEG files into the grid dv and renames them from their EXIF
''' capture date or a running number. Files arrive one at a time, by recursive folder scan or by
''' drag and drop. Each one passes the extension check and the duplicate check before adddata fills
''' a row: column 0 holds the current name, 1 the new name, 2 the extension, 3 the hidden full path
''' and 4 the hidden date text. The grid is re-sorted by column 4 after each load. The two build
''' buttons write column 1 from the prefix and suffix boxes, and only boxes that are enabled take
''' part; the radio buttons set which ones are enabled. btnOK then moves each file, numbers around
''' name clashes and keeps only the rows that failed. The four list menu items are enabled only
''' while the grid has rows.
''' </summary>
Public Class frmmain
    ''' <summary>
    ''' Adds one row for strpath unless column 3 already holds it. Columns 3 and 4 are shown for a
    ''' moment because DataGridView will not make a cell in a hidden column current.
    ''' </summary>
    Private Sub adddata(ByVal strpath As String)
        ' Repaints before each file is read, so the grid shows progress while a large folder tree
        ' loads.
        Refresh()
        If chkrepe(strpath) = 1 Then Exit Sub
        dv.Rows.Add()
        dv.Columns(3).Visible = True
        dv.CurrentCell = dv(3, dv.RowCount - 1) 'フルパス.
        dv.CurrentCell.Value = strpath
        dv.Columns(3).Visible = False
        dv.CurrentCell = dv(2, dv.RowCount - 1) '拡張子.
        ' GetExtension keeps the dot and the case, e.g. "photo.JPG" gives ".JPG". btnOK appends
        ' this text unchanged after the new name.
        dv.CurrentCell.Value = System.IO.Path.GetExtension(strpath)

        dv.CurrentCell = dv(0, dv.RowCount - 1) '現在の名称.
        dv.CurrentCell.Value = System.IO.Path.GetFileNameWithoutExtension(strpath)
        dv.CurrentCell = dv(1, dv.RowCount - 1) '変更後の名称.
        dv.CurrentCell.Value = System.IO.Path.GetFileNameWithoutExtension(strpath)

        ' Using disposes the Bitmap, which releases the file so the later File.Move can take it.
        Using bmp As New System.Drawing.Bitmap(strpath)
            dv.Columns(4).Visible = True
            dv.CurrentCell = dv(4, dv.RowCount - 1)

            Dim pitem As Imaging.PropertyItem
            Dim ResultDate As DateTime
            Dim DateString As String
            For Each pitem In bmp.PropertyItems
                ' Tag 0x9003 is EXIF DateTimeOriginal, stored as ASCII (type 2).
                If pitem.Id = &H9003 And pitem.Type = 2 Then
                    DateString = System.Text.Encoding.ASCII.GetString(pitem.Value)
                    ' The ASCII value ends in a null terminator, which would make the exact parse
                    ' fail.
                    DateString = DateString.Trim(ControlChars.NullChar)
                    ' The fixed-width yyyyMMdd_HHmmss text sorts in time order as a plain string,
                    ' which the sorts on column 4 rely on. Rows without the tag, or with a blank or
                    ' malformed date in it, leave this cell Nothing.
                    If DateTime.TryParseExact(DateString, "yyyy:MM:dd HH:mm:ss", Nothing, Globalization.DateTimeStyles.None, ResultDate) Then
                        dv.CurrentCell.Value = ResultDate.ToString("yyyyMMdd_HHmmss")
                    End If
                End If
            Next pitem
        End Using
        dv.Columns(4).Visible = False
    End Sub
    ''' <summary>
    ''' Returns 1 when strpath exactly equals (case-sensitive) a full path already in column 3,
    ''' otherwise 0. An empty grid gives 0. adddata calls it before adding its own row.
    ''' </summary>
    Private Function chkrepe(ByVal strpath As String) As Int16
        For idx As Integer = 0 To dv.RowCount - 1
            If strpath = dv(3, idx).Value.ToString Then
                Return 1
            End If
        Next
        Return 0
    End Function
    Private Sub btngetfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngetfile.Click
        file_open()
    End Sub

    ''' <summary>
    ''' Each group box adds 50 pixels while shown. CheckedChanged fires for both the button turned
    ''' off and the one turned on. Going from rbtnnon to rbtndate therefore grows the form by 100
    ''' (+50 from each handler), and going from rbtndate to rbtnno nets 0.
    ''' </summary>
    Private Sub rbtndate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtndate.CheckedChanged
        If sender.checked = True Then
            gboxdate.Visible = True
            Me.Height = Me.Height + 50
        Else
            gboxdate.Visible = False
            Me.Height = Me.Height - 50
        End If
    End Sub

    Private Sub rbtnnon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnnon.CheckedChanged
        If sender.checked = True Then
            Me.Height = Me.Height - 50
        Else
            Me.Height = Me.Height + 50
        End If
    End Sub

    Private Sub rbtnno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnno.CheckedChanged
        If sender.checked = True Then
            gboxren.Visible = True
            Me.Height = Me.Height + 50
        Else
            gboxren.Visible = False
            Me.Height = Me.Height - 50
        End If
    End Sub

    Private Sub frmmain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This +50 cancels the −50 from rbtnnon's handler when the next line checks it, provided
        ' it was not already checked.
        Me.Height = Me.Height + 50
        rbtnnon.Checked = True
        rbtnsakifold1.Checked = True
        gboxdate.Visible = False
        gboxren.Visible = False
        ' Both group boxes sit at the same spot; the radio handlers keep at most one of them
        ' visible.
        gboxren.Top = 381
        gboxren.Left = 3
        gboxdate.Top = 381
        gboxdate.Left = 3
        rbtndateL.Checked = True
        rbtnrenL.Checked = True

        ' chg_Rclick flips rather than sets. If the items start enabled, this leaves them disabled
        ' while the list is empty, and the RowsAdded/RowsRemoved handlers then flip them on each
        ' empty/non-empty change.
        chg_Rclick()

        Dim DGVc As DataGridViewColumn
        ' Header clicks never reorder rows; order changes only through the code's sorts on column
        ' 4.
        For Each DGVc In dv.Columns
            DGVc.SortMode = DataGridViewColumnSortMode.NotSortable
        Next DGVc
    End Sub

    Private Sub rbtnsakifold1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnsakifold1.CheckedChanged
        pnlsakifold.Enabled = False
    End Sub

    Private Sub rbtnsakifold2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnsakifold2.CheckedChanged
        pnlsakifold.Enabled = True
    End Sub

    Private Sub rbtndateM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtndateM.CheckedChanged
        txtdateL.Enabled = True
        txtdateR.Enabled = True
    End Sub

    ''' <summary>
    ''' A disabled text box is left out of the built name: L keeps only the right box, M keeps both,
    ''' R keeps only the left. The rename radio buttons follow the same pattern.
    ''' </summary>
    Private Sub rbtndateL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtndateL.CheckedChanged
        txtdateL.Enabled = False
        txtdateR.Enabled = True
    End Sub

    Private Sub rbtndateR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtndateR.CheckedChanged
        txtdateL.Enabled = True
        txtdateR.Enabled = False
    End Sub
    Private Sub rbtnrenL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnrenL.CheckedChanged
        txtrenL.Enabled = False
        txtrenR.Enabled = True
    End Sub

    Private Sub rbtnrenM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnrenM.CheckedChanged
        txtrenL.Enabled = True
        txtrenR.Enabled = True
    End Sub

    Private Sub rbtnrenR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnrenR.CheckedChanged
        txtrenL.Enabled = True
        txtrenR.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns the chosen path, or Nothing when the dialog is cancelled or the name fails chkjpeg;
    ''' a name typed into the dialog can get past the filter.
    ''' </summary>
    Private Function GetFile() As String
        Dim objofd As New OpenFileDialog
        objofd.InitialDirectory = CStr(39)
        objofd.Filter = "JPEG 画像ファイル|*.jpg;*.jpeg"
        If objofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If chkjpeg(objofd.FileName) = True Then
                Return objofd.FileName
            Else
                MessageBox.Show("指定できるファイルは拡張子が[.jpg][.jpeg]のみです。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Case-insensitive suffix test: "a.Jpeg" becomes "A.JPEG", whose last five characters match.
    ''' Strings.Right returns the whole string when it is shorter than the count.
    ''' </summary>
    Private Function chkjpeg(ByVal strpath As String) As Boolean
        Return Strings.Right(strpath.ToUpper, 4) = ".JPG" Or Strings.Right(strpath.ToUpper, 5) = ".JPEG"
    End Function

    ''' <summary>
    ''' Double-clicking the name column opens the file of each selected cell with its shell handler
    ''' and hides the form until that process exits.
    ''' </summary>
    Private Sub dv_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dv.CellMouseDoubleClick
        If e.ColumnIndex = 0 Then
            Dim cl As DataGridViewCell
            For Each cl In dv.SelectedCells
                Dim p As Process = System.Diagnostics.Process.Start(dv(3, cl.RowIndex).Value.ToString)
                Me.Visible = False
                Try
                    ' Process.Start can return Nothing when an already running process takes the
                    ' file. The null call then throws, the empty Catch skips it, and the form
                    ' reappears at once.
                    p.WaitForExit()
                Catch ex As Exception
                End Try
                Me.Visible = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each dropped folder is scanned recursively; each dropped file is added only if chkjpeg
    ''' accepts it. Anything else is ignored.
    ''' </summary>
    Private Sub dv_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dv.DragDrop
        For idx As Long = 0 To e.Data.GetData(DataFormats.FileDrop).Length - 1
            If True = System.IO.Directory.Exists(e.Data.GetData(DataFormats.FileDrop)(idx).ToString) Then
                addfolder(e.Data.GetData(DataFormats.FileDrop)(idx).ToString)
            ElseIf True = System.IO.File.Exists(e.Data.GetData(DataFormats.FileDrop)(idx).ToString) Then
                If chkjpeg(e.Data.GetData(DataFormats.FileDrop)(idx).ToString) = True Then
                    adddata(e.Data.GetData(DataFormats.FileDrop)(idx).ToString)
                End If
            End If
        Next idx
        dv.Sort(dv.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
        ' Making the last row current also scrolls it into view. The guard covers a drop that
        ' added nothing to an empty list.
        If dv.RowCount > 0 Then dv.CurrentCell = dv(0, dv.RowCount - 1)
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first and adds every JPEG found. Each nested call also sorts and
    ''' selects, so the final order comes from the outermost call's sort.
    ''' </summary>
    Private Sub addfolder(ByVal strpath As String)
        Dim strEntries As String
        For Each strEntries In System.IO.Directory.GetFileSystemEntries(strpath, "*")
            If True = System.IO.Directory.Exists(strEntries) Then
                addfolder(strEntries)
            ElseIf True = System.IO.File.Exists(strEntries) Then
                If chkjpeg(strEntries) = True Then
                    adddata(strEntries)
                End If
            End If
        Next
        dv.Sort(dv.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
        If dv.RowCount > 0 Then dv.CurrentCell = dv(0, dv.RowCount - 1)
    End Sub

    Private Sub btngetfold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngetfold.Click
        folder_open()
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect, so dv_DragDrop only receives FileDrop data.
    ''' </summary>
    Private Sub dv_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dv.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Moves every listed file to folder\newname + extension, in place or into txtsakifold. It then
    ''' drops the rows that are done and reports whether any remain.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rbtnsakifold2.Checked = True Then
            If Trim(txtsakifold.Text) = "" Then
                ' A blank target folder falls back to renaming in place. The handler this fires
                ' disables the panel.
                rbtnsakifold1.Checked = True
            ElseIf System.IO.Directory.Exists(txtsakifold.Text) = False Then
                MessageBox.Show("保存先フォルダが存在しません。指定フォルダを確認してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        If dv.RowCount = 0 Then Exit Sub

        ' The loop makes column 3 cells current, which a hidden column would refuse.
        dv.Columns(3).Visible = True
        Dim fname As String
        Dim newname As String
        Dim idx As Integer

        For index As Integer = 0 To dv.RowCount - 1
            dv.CurrentCell = dv(3, index)
            fname = dv.CurrentCell.Value
            dv.CurrentCell = dv(1, index)
            If rbtnsakifold1.Checked = True Then
                newname = System.IO.Path.GetDirectoryName(fname) & "\" & dv.CurrentCell.Value.ToString & dv(2, index).Value.ToString
            Else
                newname = txtsakifold.Text & "\" & dv.CurrentCell.Value.ToString & dv(2, index).Value.ToString
            End If

            '重複チェック.
            ' Only a file that keeps both its name and its folder may find itself at newname.
            If System.IO.File.Exists(newname) = True And (dv(0, index).Value.ToString <> dv(1, index).Value.ToString Or (rbtnsakifold2.Checked = True And txtsakifold.Text <> System.IO.Path.GetDirectoryName(fname))) Then
                ' When "photo.jpg" is taken, the loop tries "photo(2).jpg", "photo(3).jpg" and so
                ' on, and takes the first free name. The extension is kept by cutting its length
                ' off the end and re-appending it.
                For idx = 2 To 9999
                    If System.IO.File.Exists(newname.Substring(0, newname.Length - System.IO.Path.GetExtension(newname).Length) & "(" & idx.ToString & ")" & System.IO.Path.GetExtension(newname)) = False Then
                        newname = newname.Substring(0, newname.Length - System.IO.Path.GetExtension(newname).Length) & "(" & idx.ToString & ")" & System.IO.Path.GetExtension(newname)
                        Exit For
                    Else
                        ' If every numbered name is taken, newname still points at the existing
                        ' file. Move then throws, the empty Catch below skips it, and a row whose
                        ' name was changed stays listed.
                        If idx = 9999 Then
                            MessageBox.Show("同じ名前のファイルが多すぎます。" & vbCrLf & "リネームできないファイルが存在します。", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Next
            End If
            ' A failed Move leaves its source in place, so the cleanup below keeps that row while
            ' its two names differ.
            Try
                System.IO.File.Move(fname, newname)
            Catch ex As Exception
            End Try
        Next

        For index As Integer = 0 To dv.RowCount - 1 'リネームすべきもの、していないもの、されていないはず(すでにファイルが存在しない等)のものを除去.
            ' A row is dropped when its two names match or its source path no longer exists, as
            ' after a successful Move. Rows still present are the ones whose Move failed.
            If (dv(0, index).Value.ToString = dv(1, index).Value.ToString) Or (System.IO.File.Exists(dv(3, index).Value.ToString) = False) Then
                dv.Rows.RemoveAt(index)
                ' Stepping back revisits the row that shifted into this index. The Exit For below
                ' stops the loop at the current last row because its upper bound was fixed at the
                ' start. With three rows all dropped, index returns to −1 each time, and the third
                ' removal leaves RowCount−1 = −1 = index, which exits.
                index = index - 1
            End If
            If dv.RowCount - 1 = index Then Exit For
        Next
        dv.Columns(3).Visible = False

        If dv.RowCount = 0 Then
            System.Media.SystemSounds.Asterisk.Play()
            MessageBox.Show("ファイルのリネームが完了しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.None)
        Else
            System.Media.SystemSounds.Exclamation.Play()
            MessageBox.Show("ファイルのリネームが実行できないファイルが含まれていました。確認してください。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dv.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sets each new name to prefix + column 4 date text (or "(NoDate)") + suffix. With prefix
    ''' "trip_", two undated rows both get "trip_(NoDate)". btnOK then saves the second one as
    ''' "trip_(NoDate)(2).jpg".
    ''' </summary>
    Private Sub btninfook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btninfook.Click
        Dim str As String
        For idx As Integer = 0 To dv.RowCount - 1
            str = ""
            If txtdateL.Enabled = True Then str = str & txtdateL.Text
            If dv(4, idx).Value = Nothing Then
                str = str & "(NoDate)"
            Else
                str = str & dv(4, idx).Value.ToString
            End If
            If txtdateR.Enabled = True Then str = str & txtdateR.Text
            dv(1, idx).Value = str
        Next

    End Sub

    ''' <summary>
    ''' Numbers rows in grid order from the start value. A blank or non-numeric entry starts at 0,
    ''' and a non-numeric one also resets the box to "0".
    ''' </summary>
    Private Sub btninfook2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btninfook2.Click
        Dim renno As Integer
        If Trim(txtkaisiren.Text) = "" Then
            renno = 0
        Else
            If Not IsNumeric(Trim(txtkaisiren.Text)) Then
                renno = 0
                txtkaisiren.Text = "0"
            Else
                ' The Single is narrowed to Integer with banker's rounding, so "2.5" starts at 2
                ' and "3.5" at 4.
                renno = CSng(Trim(txtkaisiren.Text))
            End If
        End If

        Dim str As String

        For idx As Integer = 0 To dv.RowCount - 1
            str = ""
            If txtrenL.Enabled = True Then str = str & txtrenL.Text
            ' Pads to seven digits, e.g. 12 gives "0000012". Larger numbers simply use more
            ' digits.
            str = str & Format(renno, "0000000")
            renno = renno + 1
            If txtrenR.Enabled = True Then str = str & txtrenR.Text
            dv(1, idx).Value = str
        Next

    End Sub

    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub fileopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileopen.Click
        file_open()
    End Sub
    ''' <summary>
    ''' No row-count guard is needed: a path returned by GetFile either adds a row or matches an
    ''' existing one.
    ''' </summary>
    Private Sub file_open()
        Dim strADDfile As String = GetFile()
        If strADDfile = Nothing Then Exit Sub
        adddata(strADDfile)
        dv.Sort(dv.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
        dv.CurrentCell = dv(0, dv.RowCount - 1)
    End Sub

    Private Sub folder_open()
        Dim adf As New FolderBrowserDialog
        adf.Description = "フォルダを指定してください。"
        adf.RootFolder = System.Environment.SpecialFolder.Desktop
        adf.SelectedPath = Chr(53)
        adf.ShowNewFolderButton = False
        If adf.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            addfolder(adf.SelectedPath)
        End If
    End Sub

    Private Sub folderopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles folderopen.Click
        folder_open()
    End Sub


    Private Sub リストを初期化するOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リストを初期化するOToolStripMenuItem.Click, クリア.Click
        If dv.RowCount = 0 Then Exit Sub
        If MessageBox.Show("リストを初期化してもよろしいですか？", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Clearing the rows raises RowsRemoved, which disables the menu items.
        dv.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Removes the current cell's row. If that empties the list, RowsRemoved disables the menu
    ''' items.
    ''' </summary>
    Private Sub リストから削除CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リストから削除CToolStripMenuItem.Click, 削除.Click
        If dv.RowCount = 0 Then Exit Sub
        dv.Rows.RemoveAt(dv.CurrentCell.RowIndex)
    End Sub

    Private Sub btnsakifold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsakifold.Click
        Dim adf As New FolderBrowserDialog
        adf.Description = "フォルダを指定してください。"
        adf.RootFolder = System.Environment.SpecialFolder.Desktop
        adf.SelectedPath = Chr(53)
        adf.ShowNewFolderButton = False
        If adf.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtsakifold.Text = adf.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Right-clicking a cell makes it current before the menu opens, so the delete item acts on the
    ''' clicked row. Header cells have index −1 and are ignored.
    ''' </summary>
    Private Sub dv_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dv.CellMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right And e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            dv.CurrentCell = dv(e.ColumnIndex, e.RowIndex)
            dvmenu.Show(Control.MousePosition)
        End If
    End Sub


    ''' <summary>
    ''' An empty grid passes focus to the next control.
    ''' </summary>
    Private Sub dv_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dv.Enter
        If dv.RowCount = 0 Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' The enabled check makes only the change from empty to non-empty flip the items; later adds
    ''' leave them alone.
    ''' </summary>
    Private Sub dv_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dv.RowsAdded
        If リストから削除CToolStripMenuItem.Enabled = False And dv.RowCount > 0 Then
            chg_Rclick()
        End If
    End Sub

    Private Sub dv_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dv.RowsRemoved
        If リストから削除CToolStripMenuItem.Enabled = True And dv.RowCount = 0 Then
            chg_Rclick()
        End If
    End Sub

    ''' <summary>
    ''' All four items follow the first item's state, so the menu bar and context menu entries stay
    ''' in step.
    ''' </summary>
    Private Sub chg_Rclick()
        If リストから削除CToolStripMenuItem.Enabled = True Then
            リストから削除CToolStripMenuItem.Enabled = False
            リストを初期化するOToolStripMenuItem.Enabled = False
            削除.Enabled = False
            クリア.Enabled = False
        Else
            リストから削除CToolStripMenuItem.Enabled = True
            リストを初期化するOToolStripMenuItem.Enabled = True
            削除.Enabled = True
            クリア.Enabled = True
        End If
    End Sub
End Class
