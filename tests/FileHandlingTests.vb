''' <summary>
''' The program's jobs, driven through its own forms. Dialogs and message boxes are modal, so
''' saving and opening go through saveDocument and getData with the file name already set.
''' </summary>
Public Class FileHandlingTests
    ''' <summary>
    ''' Each name maps to the same path in the user's temp folder on every run, so files left by
    ''' earlier runs are overwritten; tests that assert a file is absent delete it first.
    ''' </summary>
    Private Shared Function TempFile(name As String) As String
        Return Path.Combine(Path.GetTempPath(), "fhvb-test-" & name)
    End Function

    ' Raises an event that only the user can cause (a slider scroll, a drop) as the control does.
    Private Shared Sub Raise(control As Control, method As String, args As EventArgs)
        ' GetMethod with NonPublic and Instance finds protected handlers such as OnScroll or
        ' OnDragDrop, including inherited ones. Invoking one runs the control's subscribers as a
        ' real scroll or drop would. A misspelled name makes GetMethod return Nothing, and the
        ' Invoke call then throws.
        control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ' Dialogs are modal; while the action runs, a timer cancels each one by closing the newest open form.
    Private Shared Sub CancellingDialogs(action As Action)
        ' This is a Windows Forms timer, so its ticks run only inside a message loop, such as the
        ' one a modal dialog runs while action is blocked. Every 200 ms it closes whichever form
        ' is last in Application.OpenForms. Disposing it when action returns stops further ticks.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub() Application.OpenForms(Application.OpenForms.Count - 1).Close()
            timer.Start()
            action()
        End Using
    End Sub

    <Fact>
    Public Sub EachEditMarksTheTitleAndSaveClearsIt()
        Using form As New frmFileHandling()
            form.sve1.FileName = TempFile("edits.fhvb")
            ' Setting TrackBar.Value raises no Scroll event, so the slider edit goes through Raise
            ' instead.
            Dim edits As Action() = {
                Sub() form.txtTextBox.Text = "edited",
                Sub() form.rdo2.PerformClick(),
                Sub() form.chk1.CheckState = CheckState.Checked,
                Sub() form.cbo1.SelectedIndex = 2,
                Sub() Raise(form.trackBar, "OnScroll", EventArgs.Empty)}
            ' Saving after each edit returns the title to its clean state, so every edit must add
            ' the "*" by itself.
            For Each edit In edits
                edit()
                Assert.EndsWith("*", form.Text)
                form.saveDocument(False)
                Assert.DoesNotContain("*", form.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SaveThenOpenRestoresTheForm()
        ' The second file lets the test compare what two separate forms write for the same state.
        Dim saved = TempFile("saved.fhvb"), again = TempFile("again.fhvb")
        Using source As New frmFileHandling(), target As New frmFileHandling()
            source.txtTextBox.Text = "hello"
            source.rdo2.Checked = True
            source.chk1.Checked = True
            source.cbo1.Text = "Linux"
            source.trackBar.Value = 30
            source.pic1.Image = New Bitmap(20, 10)
            source.sve1.FileName = saved
            source.saveDocument(False)
            target.open1.FileName = saved
            target.getData()
            Assert.Equal("hello", target.txtTextBox.Text)
            Assert.True(target.rdo2.Checked)
            ' Checking rdo1 too shows that opening a file sets both radio buttons, not only the
            ' saved one.
            Assert.False(target.rdo1.Checked)
            Assert.True(target.chk1.Checked)
            Assert.Equal("Linux", target.cbo1.Text)
            Assert.Equal(30, target.trackBar.Value)
            Assert.Equal(New Size(20, 10), target.pic1.Image.Size)
            Assert.Equal(New Size(86, 77), target.pic1.Size)
            ' Saved again, the reopened form writes the same lines, the picture box's size among them.
            target.sve1.FileName = again
            target.saveDocument(False)
            ' The file is compared line by line, so every control's value, including the picture
            ' box size, must come out in the same order and text.
            Assert.Equal(File.ReadAllLines(saved), File.ReadAllLines(again))
        End Using
    End Sub

    <Fact>
    Public Sub CutEmptiesTheBoxAndOpeningAPictureEnablesItsMenuAgain()
        ' Saving before the cut keeps a copy of the form's starting picture, so it can be reopened
        ' later.
        Dim withPicture = TempFile("picture.fhvb"), withoutPicture = TempFile("cut.fhvb")
        Using form As New frmFileHandling(), reader As New frmFileHandling()
            form.sve1.FileName = withPicture
            form.saveDocument(False)
            ' Clearing first means ContainsImage can only be true if Cut put the picture there.
            Clipboard.Clear()
            form.CutToolStripMenuItem.PerformClick()
            Assert.True(Clipboard.ContainsImage())
            Assert.Null(form.pic1.Image)
            form.sve1.FileName = withoutPicture
            form.saveDocument(False)
            ' A separate reader form shows that a file saved with no picture opens with an empty
            ' picture box.
            reader.open1.FileName = withoutPicture
            reader.getData()
            Assert.Null(reader.pic1.Image)
            form.open1.FileName = withPicture
            form.getData()
            Assert.NotNull(form.pic1.Image)
            Assert.True(form.CutToolStripMenuItem.Enabled)
            Assert.True(form.CopyToolStripMenuItem.Enabled)
            Assert.True(form.SaveImageToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PasteAndDropTakeAPictureFileAndCopyPutsThePictureOnTheClipboard()
        Dim pasted = TempFile("pasted.png"), dropped = TempFile("dropped.png")
        ' The two pictures differ in size, so the image size tells which file was pasted and which
        ' was dropped.
        Using picture As New Bitmap(30, 20)
            picture.Save(pasted, Imaging.ImageFormat.Png)
        End Using
        Using picture As New Bitmap(40, 10)
            picture.Save(dropped, Imaging.ImageFormat.Png)
        End Using
        Using form As New frmFileHandling()
            Clipboard.SetFileDropList(New Specialized.StringCollection() From {pasted})
            form.PasteToolStripMenuItem.PerformClick()
            Assert.Equal(New Size(30, 20), form.pic1.Image.Size)
            Clipboard.Clear()
            form.CopyToolStripMenuItem.PerformClick()
            Assert.True(Clipboard.ContainsImage())
            ' The drop carries the file path under DataFormats.FileDrop, allowing and choosing
            ' Copy with no keys held and at point 0,0.
            Raise(form.pic1, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {dropped}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
            Assert.Equal(New Size(40, 10), form.pic1.Image.Size)
            ' Save Image, cancelled, leaves the file chosen before as it was.
            File.Delete(pasted)
            form.sveImage1.FileName = pasted
            CancellingDialogs(Sub() form.SaveImageToolStripMenuItem.PerformClick())
            Assert.False(File.Exists(pasted))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedChangesAsksFirst()
        Dim saved = TempFile("closing.fhvb")
        File.Delete(saved)
        ' Save in the warning saves, then closes.
        Dim main = File_Handling_VB.My.Forms.frmFileHandling
        ' Reading Handle creates the window. Close then goes through the form's closing events; a
        ' form with no window would simply be disposed without any warning.
        Dim handle = main.Handle
        main.sve1.FileName = saved
        main.txtTextBox.Text = "closing"
        main.Close()
        ' The form stays alive while the warning is shown, so its close has been held back.
        Assert.False(main.IsDisposed)
        Assert.True(File_Handling_VB.My.Forms.frmSaveWarning.Visible)
        File_Handling_VB.My.Forms.frmSaveWarning.btnSave.PerformClick()
        ' The text box contents are written as the file's first line.
        Assert.Equal("closing", File.ReadAllLines(saved)(0))
        Assert.True(main.IsDisposed)
        ' Don't Save closes without saving.
        main = File_Handling_VB.My.Forms.frmFileHandling
        handle = main.Handle
        main.txtTextBox.Text = "dropped"
        main.Close()
        Assert.False(main.IsDisposed)
        File_Handling_VB.My.Forms.frmSaveWarning.btnDontSave.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheOpenWarningSavesOrNotAndKeepsTheFormOpen()
        Dim saved = TempFile("before-open.fhvb")
        Dim main = File_Handling_VB.My.Forms.frmFileHandling
        Dim handle = main.Handle
        main.sve1.FileName = saved
        main.txtTextBox.Text = "kept"
        ' The edit leaves unsaved changes, so Open shows the open warning first and does not go
        ' straight to the open dialog.
        main.OpenToolStripMenuItem.PerformClick()
        CancellingDialogs(Sub() File_Handling_VB.My.Forms.frmOpenWarning.btnSave.PerformClick())
        Assert.Equal("kept", File.ReadAllLines(saved)(0))
        Assert.False(main.IsDisposed)
        ' Don't Save, then cancelling the open dialog, keeps the edits over the file opened before.
        main.open1.FileName = saved
        ' Reopening the saved file puts the form in a known state before the next edit.
        main.getData()
        main.txtTextBox.Text = "edited"
        main.OpenToolStripMenuItem.PerformClick()
        CancellingDialogs(Sub() File_Handling_VB.My.Forms.frmOpenWarning.btnDontSave.PerformClick())
        Assert.Equal("edited", main.txtTextBox.Text)
        ' Nothing else disposes this default instance, so it is disposed here; later tests then
        ' get a fresh one.
        main.Dispose()
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersion()
        Using form As New frmFileHandling()
            form.AboutFileHandlingToolStripMenuItem.PerformClick()
            Dim about = File_Handling_VB.My.Forms.frmAbout
            Assert.True(about.Visible)
            ' The expected text is built from the assembly version, the same value frmAbout reads
            ' through My.Application.Info.
            Assert.Equal("File Handling " & GetType(frmAbout).Assembly.GetName().Version.ToString(), about.lblName.Text)
            about.btnOK.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TheHelpFileLiesBesideTheProgram()
        Dim program = GetType(frmFileHandling)
        ' The help file's name is a private shared field, so it is read through reflection.
        Dim helpFileName = program.GetField("helpFileName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Dim helpFile = Path.Combine(Path.GetDirectoryName(program.Assembly.Location), helpFileName)
        ' The file must exist beside the assembly and begin with these four ASCII bytes, or the
        ' read or the comparison fails.
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(helpFile), 0, 4))
    End Sub
End Class
