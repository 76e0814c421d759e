' The window's controls are driven as a user would; handlers that only a dialog, a drop or a
' right-click reaches are called by reflection. Every test works on copies in a temporary folder.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FrmmainTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random temporary folder, created in the constructor and deleted with
    ''' all its contents in Dispose. xUnit builds a new instance of the class for each test, so a
    ''' test never sees another test's files or rows.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The form is shown in the constructor before any test acts, so its Load handling has run;
    ''' StartsAsLoadLeavesIt checks the state that leaves.
    ''' </summary>
    Private ReadOnly f As New RePict.frmmain()
    ''' <summary>
    ''' Buttons queued by Answer, taken first in, first out by answerer_Tick. A test that asserts
    ''' this is empty proves that every expected message box really appeared.
    ''' </summary>
    Private ReadOnly answers As New List(Of DialogResult)
    ''' <summary>
    ''' Tick is raised through the UI message loop, which a modal box keeps running, so the timer
    ''' can close a box while PerformClick is still blocked inside it. Once started it keeps polling
    ''' every 50 ms; ticks with nothing queued do nothing.
    ''' </summary>
    Private WithEvents answerer As New Timer With {.Interval = 50}

    Public Sub New()
        Directory.CreateDirectory(dir)
        f.Show()
    End Sub

    ''' <summary>
    ''' The timer is disposed first so that no later tick reaches a disposed form. The recursive
    ''' delete also removes files that the tests renamed or moved.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Dispose()
        f.Dispose()
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>Copies a test photo to a path under the temporary folder.</summary>
    Private Function Photo(name As String, target As String) As String
        ' The target may contain subfolders (for example "folder\sub\early.jpeg"), so the folder
        ' is made first. File.Copy does not overwrite, so each target may be used only once in a
        ' test.
        target = Path.Combine(dir, target)
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "photos", name), target)
        Return target
    End Function

    Private Function Invoke(name As String, ParamArray args() As Object) As Object
        ' A method that is missing makes GetMethod return Nothing and the call fail. An overloaded
        ' name makes GetMethod throw.
        Return GetType(RePict.frmmain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Function

    ''' <summary>Answers the message boxes to come, one queued button each, from a timer.</summary>
    Private Sub Answer(ParamArray results() As DialogResult)
        ' Results are appended, so answers queued before earlier boxes have closed still come out
        ' in call order.
        answers.AddRange(results)
        answerer.Start()
    End Sub

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        ' Each tick answers at most one open form other than the main window. Setting DialogResult
        ' closes that modal form, and its ShowDialog returns the value. For example, after
        ' Answer(No), the clear prompt returns No and the list keeps its rows.
        For Each box As Form In Application.OpenForms
            If box IsNot f AndAlso answers.Count > 0 Then
                box.DialogResult = answers(0)
                answers.RemoveAt(0)
                Return
            End If
        Next
    End Sub

    Private Function Column(index As Integer) As String()
        ' Reads one cell per row, top to bottom. CStr(Nothing) stays Nothing, which is why an
        ' undated row compares as Nothing in column 4.
        Return f.dv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(index).Value)).ToArray()
    End Function

    Private Function MenuStates() As Boolean()
        ' The four items the tests expect to switch together: all off while the list is empty, all
        ' on once it has rows.
        Return {f.リストから削除CToolStripMenuItem.Enabled, f.リストを初期化するOToolStripMenuItem.Enabled, f.削除.Enabled, f.クリア.Enabled}
    End Function

    <Fact>
    Public Sub StartsAsLoadLeavesIt()
        Assert.Equal("RePict", f.Text)
        Assert.True(f.rbtnnon.Checked)
        Assert.True(f.rbtnsakifold1.Checked)
        Assert.False(f.gboxdate.Visible)
        Assert.False(f.gboxren.Visible)
        Assert.Equal({False, False, False, False}, MenuStates())
    End Sub

    <Fact>
    Public Sub AddFileListsNameExtensionPathAndCaptureDate()
        Dim dated = Photo("a2021.jpg", "a2021.jpg")
        Invoke("adddata", dated)
        Invoke("adddata", Photo("nodate.jpg", "nodate.jpg"))
        ' Adding the same path a second time does not add a second row, as the two-row result
        ' shows.
        Invoke("adddata", dated)
        Assert.Equal({"a2021", "nodate"}, Column(0))
        Assert.Equal({"a2021", "nodate"}, Column(1))
        Assert.Equal({".jpg", ".jpg"}, Column(2))
        Assert.Equal(dated, Column(3)(0))
        Assert.Equal({"20210304_050607", Nothing}, Column(4))
        ' A capture-date tag that holds no real date ("0000:00:00 00:00:00") lists the photo undated.
        Invoke("adddata", Photo("zerodate.jpg", "zero.jpg"))
        Assert.Equal({"20210304_050607", Nothing, Nothing}, Column(4))
        For Each name In {"x.jpg", "x.JPEG", "x.jpeg"}
            Assert.True(Invoke("chkjpeg", name))
        Next
        Assert.False(Invoke("chkjpeg", "x.png"))
    End Sub

    <Fact>
    Public Sub AddFolderWalksSubFoldersForJpegsInDateOrder()
        ' The file added first lists last: the folder's 2019 photo comes before the 2021 one. The
        ' text file is skipped, and the subfolder is searched.
        Invoke("adddata", Photo("a2021.jpg", "late.jpg"))
        Photo("b2019.jpg", "folder\sub\early.jpeg")
        File.WriteAllText(Path.Combine(dir, "folder", "notes.txt"), "")
        Invoke("addfolder", Path.Combine(dir, "folder"))
        Assert.Equal({"early", "late"}, Column(0))
    End Sub

    <Fact>
    Public Sub DropAddsFoldersAndJpegsOnly()
        Photo("a2021.jpg", "folder\inner.jpg")
        Dim dropped = {Path.Combine(dir, "folder"), Photo("b2019.jpg", "dropped.jpg"), Path.Combine(dir, "notes.txt")}
        File.WriteAllText(dropped(2), "")
        ' The drop data mixes a folder, a JPEG and a text file; only photos reach the list.
        Invoke("dv_DragDrop", f.dv, New DragEventArgs(New DataObject(DataFormats.FileDrop, dropped), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal({"dropped", "inner"}, Column(0))
    End Sub

    <Fact>
    Public Sub NamingModeShowsItsPanelAndGrowsTheWindow()
        ' Switching from one panel straight to the other adds the 100 pixels only once, and
        ' choosing no renaming restores the starting height.
        Dim startHeight = f.Height
        f.rbtndate.Checked = True
        Assert.Equal({True, False, startHeight + 100}, {f.gboxdate.Visible, f.gboxren.Visible, f.Height})
        f.rbtnno.Checked = True
        Assert.Equal({False, True, startHeight + 100}, {f.gboxdate.Visible, f.gboxren.Visible, f.Height})
        f.rbtnnon.Checked = True
        Assert.Equal({False, False, startHeight}, {f.gboxdate.Visible, f.gboxren.Visible, f.Height})
    End Sub

    <Fact>
    Public Sub NameByCaptureDateFollowsThePosition()
        Invoke("adddata", Photo("a2021.jpg", "a.jpg"))
        Invoke("adddata", Photo("nodate.jpg", "b.jpg"))
        f.rbtndate.Checked = True
        f.txtdateL.Text = "L_"
        f.txtdateR.Text = "_R"
        f.btninfook.PerformClick()
        ' With the first position option only the right text is added, with M both texts, and with
        ' R only the left text. An undated photo takes "(NoDate)".
        Assert.Equal({"20210304_050607_R", "(NoDate)_R"}, Column(1))
        f.rbtndateM.Checked = True
        f.btninfook.PerformClick()
        Assert.Equal("L_20210304_050607_R", Column(1)(0))
        f.rbtndateR.Checked = True
        f.btninfook.PerformClick()
        Assert.Equal("L_20210304_050607", Column(1)(0))
    End Sub

    <Fact>
    Public Sub NameByRunningNumberFollowsThePosition()
        Invoke("adddata", Photo("a2021.jpg", "a.jpg"))
        Invoke("adddata", Photo("nodate.jpg", "b.jpg"))
        f.rbtnno.Checked = True
        f.txtkaisiren.Text = "41"
        f.txtrenL.Text = "L_"
        f.txtrenR.Text = "_R"
        f.btninfook2.PerformClick()
        ' The start number is padded to seven digits and goes up by one per row: 41 gives
        ' "0000041" and then "0000042".
        Assert.Equal({"0000041_R", "0000042_R"}, Column(1))
        f.rbtnrenM.Checked = True
        f.btninfook2.PerformClick()
        Assert.Equal("L_0000041_R", Column(1)(0))
        f.rbtnrenR.Checked = True
        ' A start value that is not a number is treated as 0, and "0" is written back to the box.
        f.txtkaisiren.Text = "x"
        f.btninfook2.PerformClick()
        Assert.Equal({"L_0000000", "L_0000001"}, Column(1))
        Assert.Equal("0", f.txtkaisiren.Text)
    End Sub

    <Fact>
    Public Sub RenameInPlaceNumbersATakenName()
        Invoke("adddata", Photo("a2021.jpg", "a.jpg"))
        Invoke("adddata", Photo("nodate.jpg", "b.jpg"))
        Invoke("adddata", Photo("b2019.jpg", "kept.jpg"))
        Photo("nodate.jpg", "20210304_050607.jpg")
        f.rbtndate.Checked = True
        f.btninfook.PerformClick()
        ' Row 2 is the third photo added; renaming it "kept" gives it the name it already has, so
        ' that file stays as it is. The first row's date name is already taken in the folder, so
        ' that photo becomes "(2)".
        f.dv(1, 2).Value = "kept"
        Answer(DialogResult.OK)
        f.btnOK.PerformClick()
        Assert.Equal(0, f.dv.RowCount)
        Assert.Empty(answers)
        Assert.Equal({"(NoDate).jpg", "20210304_050607(2).jpg", "20210304_050607.jpg", "kept.jpg"},
                     Directory.GetFiles(dir).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub RenameIntoTheChosenFolderOnlyWhenItExists()
        Dim source = Photo("a2021.jpg", "a.jpg")
        Invoke("adddata", source)
        f.rbtnsakifold2.Checked = True
        ' While the folder is missing, the message box is answered, the file stays in place and
        ' its row stays listed.
        f.txtsakifold.Text = Path.Combine(dir, "missing")
        Answer(DialogResult.OK)
        f.btnOK.PerformClick()
        Assert.Empty(answers)
        Assert.True(File.Exists(source))
        Assert.Equal(1, f.dv.RowCount)
        ' The unchanged name is already taken in the chosen folder, so the photo is numbered.
        Photo("nodate.jpg", "missing\a.jpg")
        Answer(DialogResult.OK)
        f.btnOK.PerformClick()
        Assert.True(File.Exists(Path.Combine(dir, "missing", "a(2).jpg")))
        Assert.False(File.Exists(source))
    End Sub

    <Fact>
    Public Sub RemoveTakesTheRightClickedRowAndClearAsks()
        For Each name In {"a", "b", "c"}
            Invoke("adddata", Photo("nodate.jpg", name & ".jpg"))
        Next
        Assert.Equal({True, True, True, True}, MenuStates())
        ' Right-clicks column 0 of row 1, which marks row "b" as the one the delete item removes.
        Invoke("dv_CellMouseClick", f.dv, New DataGridViewCellMouseEventArgs(0, 1, 0, 0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
        ' Closes the context menu in case the handler opened it, so it does not stay open for the
        ' later clicks.
        f.dvmenu.Close()
        f.削除.PerformClick()
        Assert.Equal({"a", "c"}, Column(0))
        Answer(DialogResult.No)
        ' Both clearing items ask first: No keeps the rows, and Yes empties the list and turns the
        ' menu items off again.
        f.クリア.PerformClick()
        Assert.Equal(2, f.dv.RowCount)
        Answer(DialogResult.Yes)
        f.リストを初期化するOToolStripMenuItem.PerformClick()
        Assert.Equal(0, f.dv.RowCount)
        Assert.Equal({False, False, False, False}, MenuStates())
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' Exit disposes the form; the later f.Dispose in Dispose is then a repeat call on a
        ' disposed form.
        f.終了XToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
