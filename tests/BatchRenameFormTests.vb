''' <summary>
''' Drives the rename form through its own controls on a live Windows Forms message loop, each test
''' in a fresh temporary folder that the constructor makes and Dispose deletes. A timer closes every
''' form other than the rename form, meaning the error boxes, and keeps their text in _errors for
''' asserts. Run fills the fields, clicks Start, then pumps messages until Start is enabled again.
''' Drag events are raised by reflection, since Control's handlers for them are protected.
''' </summary>
Public Class BatchRenameFormTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly _form As BatchRenameForm
    Private ReadOnly _errors As New List(Of String)
    ''' <summary>
    ''' A modal box pumps this thread's messages, so the timer still ticks and closes it while the
    ''' box is up.
    ''' </summary>
    Private WithEvents _closer As New Windows.Forms.Timer With {.Interval = 50}

    Public Sub New()
        Directory.CreateDirectory(_folder)
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        _form = New BatchRenameForm()
        _form.Show()
        _closer.Start()
    End Sub

    ''' <summary>
    ''' The timer goes first so no tick runs against a disposed form; the folder is deleted with
    ''' whatever files the test left.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _closer.Dispose()
        _form.Dispose()
        Directory.Delete(_folder, True)
    End Sub

    ' Closes each error box that comes up, and keeps its text.
    Private Sub CloseErrorBoxes(sender As Object, e As EventArgs) Handles _closer.Tick
        ' ToArray copies the list first, since closing a form removes it from OpenForms during the
        ' loop.
        For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot _form).ToArray()
            ' Reads the box's text through a non-public property; a form without that property
            ' makes GetProperty return Nothing and this line throws.
            _errors.Add(CStr(box.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    Private Sub MakeFiles(ParamArray names As String())
        For Each name In names
            File.WriteAllText(Path.Combine(_folder, name), name)
        Next
    End Sub

    Private Function FilesNow() As String()
        ' Sorted, so asserts can compare with a fixed order whatever order the directory lists.
        Return Directory.GetFiles(_folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
    End Function

    Private Sub PumpUntil(done As Func(Of Boolean))
        ' The 30-second cap lets a run that never ends fall through to failing asserts instead of
        ' hanging.
        Dim limit = DateTime.Now.AddSeconds(30)
        While Not done() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ' Fills the fields as a user does, clicks Start, and pumps messages until the run is over.
    Private Sub Run(choice As RadioButton, find As String, Optional replace As String = "", Optional folder As String = Nothing)
        choice.Checked = True
        ' Only Nothing falls back to the test folder; an empty string is kept, which is how a test
        ' leaves the folder box empty.
        _form.FolderTextBox.Text = If(folder, _folder)
        _form.FindTextBox.Text = find
        _form.ReplaceTextBox.Text = replace
        _form.StartButton.PerformClick()
        ' Returns at the first check if the click never left Start disabled.
        PumpUntil(Function() _form.StartButton.Enabled)
    End Sub

    ' Raises one of the box's drag events, as Windows Forms does when something is dragged onto it.
    Private Function RaiseDrag(handler As String, data As DataObject) As DragEventArgs
        ' Effect starts at None, so a handler that accepts nothing leaves None.
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_form.FolderTextBox, {args})
        Return args
    End Function

    <Fact>
    Public Sub DroppingFoldersPutsTheLastInTheBoxAndOtherDataIsRefused()
        ' The test folder comes last, so the assert on the box checks that the last path wins.
        Dim folders As New DataObject(DataFormats.FileDrop, {"/tmp/first", _folder})
        Assert.Equal(DragDropEffects.Copy, RaiseDrag("OnDragEnter", folders).Effect)
        RaiseDrag("OnDragDrop", folders)
        Assert.Equal(_folder, _form.FolderTextBox.Text)
        Assert.Equal(DragDropEffects.None, RaiseDrag("OnDragEnter", New DataObject(DataFormats.Text, "words")).Effect)
    End Sub

    <Fact>
    Public Sub OnlyTheReplaceOptionMakesTheReplaceBoxEditable()
        _form.ReplaceRadio.Checked = True
        Assert.False(_form.ReplaceTextBox.ReadOnly)
        _form.ReplaceTextBox.Text = "new"
        _form.PrefixRadio.Checked = True
        Assert.True(_form.ReplaceTextBox.ReadOnly)
        ' Switching away from Replace also clears the box.
        Assert.Equal("", _form.ReplaceTextBox.Text)
    End Sub

    <Fact>
    Public Sub StartWithAnEmptyFieldShowsAnErrorAndRenamesNothing()
        MakeFiles("ham.txt", "bob.txt")
        Run(_form.RemoveRadio, "")
        Run(_form.RemoveRadio, "h", folder:="")
        ' One error for each of the two runs.
        Assert.Equal({"Please make sure the fields are filled up.", "Please make sure the fields are filled up."}, _errors)
        Assert.Equal({"bob.txt", "ham.txt"}, FilesNow())
    End Sub

    <Fact>
    Public Sub StartWithAMissingFolderShowsAnError()
        Run(_form.RemoveRadio, "h", folder:=Path.Combine(_folder, "missing"))
        Assert.Equal({"The directory you chose doesn't exist."}, _errors)
    End Sub

    <Fact>
    Public Sub RemoveTakesEachPieceOutInTurn()
        MakeFiles("ham.txt", "hat.txt", "bob.txt")
        ' Pieces are taken in order: ham.txt loses h to give am.txt, then a to give m.txt; hat.txt
        ' gives t.txt; bob.txt has neither.
        Run(_form.RemoveRadio, "h,a")
        Assert.Equal("Done.", _form.MessageLabel.Text)
        Assert.Empty(_errors)
        Assert.Equal({"bob.txt", "m.txt", "t.txt"}, FilesNow())
    End Sub

    <Fact>
    Public Sub ReplacePutsTheReplaceTextForEachPiece()
        MakeFiles("ham.txt", "hat.txt", "bob.txt")
        ' ham.txt becomes pam.txt, then ppm.txt; hat.txt becomes pat.txt, then ppt.txt.
        Run(_form.ReplaceRadio, "h,a", "p")
        Assert.Equal("Done.", _form.MessageLabel.Text)
        Assert.Equal({"bob.txt", "ppm.txt", "ppt.txt"}, FilesNow())
    End Sub

    <Fact>
    Public Sub PrefixPutsTheTextBeforeEachBaseName()
        MakeFiles("a.txt", "b.log", "t.txt")
        ' The extension stays as it was, so b.log becomes x_b.log.
        Run(_form.PrefixRadio, "x_")
        Assert.Equal("Done.", _form.MessageLabel.Text)
        Assert.Equal({"x_a.txt", "x_b.log", "x_t.txt"}, FilesNow())
    End Sub

    <Fact>
    Public Sub SuffixPutsTheTextAfterEachBaseName()
        MakeFiles("a.txt", "b.log", "t.txt")
        ' The suffix goes before the extension: a.txt becomes a_x.txt.
        Run(_form.SuffixRadio, "_x")
        Assert.Equal("Done.", _form.MessageLabel.Text)
        Assert.Equal({"a_x.txt", "b_x.log", "t_x.txt"}, FilesNow())
    End Sub

    <Fact>
    Public Sub StopFinishesTheFileInHandAndLeavesTheRest()
        MakeFiles("a.txt", "b.txt", "c.txt")
        _form.FolderTextBox.Text = _folder
        _form.FindTextBox.Text = "_x"
        _form.SuffixRadio.Checked = True
        _form.StartButton.PerformClick()
        ' Stop is clicked only once the form reports a file in hand.
        PumpUntil(Function() _form.MessageLabel.Text.StartsWith("Now Processing"))
        _form.StopButton.PerformClick()
        PumpUntil(Function() _form.MessageLabel.Text = "Done.")
        Assert.Equal("Done.", _form.MessageLabel.Text)
        ' Exactly one file is renamed: the one in hand is finished and the other two are left.
        Assert.Equal(1, FilesNow().Count(Function(f) f.EndsWith("_x.txt")))
        Assert.True(_form.StartButton.Enabled)
        Assert.False(_form.StopButton.Enabled)
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeRenamedIsReportedAndTheRunGoesOn()
        ' Removing h turns hat.txt into at.txt, which already exists, so that rename fails, while
        ' hob.txt still becomes ob.txt.
        MakeFiles("hat.txt", "at.txt", "hob.txt")
        Run(_form.RemoveRadio, "h")
        Assert.Equal("Done.", _form.MessageLabel.Text)
        Dim failure = Assert.Single(_errors)
        Assert.StartsWith("An error occured in the process of renaming the file hat.txt.", failure)
        Assert.Equal({"at.txt", "hat.txt", "ob.txt"}, FilesNow())
    End Sub

End Class
