Imports System.IO
Imports DevComponents.DotNetBar

Public NotInheritable Class BatchRenameForm

    ''' <summary>
    ''' Set true by Start and false by Stop or at the end of a run; the rename loop reads it before
    ''' each file, so a Stop takes effect at the next file rather than in the middle of one.
    ''' </summary>
    Private _running As Boolean
    ''' <summary>
    ''' Counts the runs started, so a stopped run that resumes after a new Start can tell.
    ''' </summary>
    Private _runCount As Integer

    Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub BatchRenameForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        FolderTextBox.AllowDrop = True
    End Sub
    Private Sub FolderTextBox_DragEnter(sender As Object, e As DragEventArgs) Handles FolderTextBox.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' When several items are dropped, each overwrites the text in turn, so only the last dropped
    ''' path remains in the box.
    ''' </summary>
    Private Sub FolderTextBox_DragDrop(sender As Object, e As DragEventArgs) Handles FolderTextBox.DragDrop
        Dim DroppedPaths() As String
        DroppedPaths = CType(e.Data.GetData(DataFormats.FileDrop), String())

        For Each DroppedPath As String In DroppedPaths
            FolderTextBox.Text = DroppedPath
        Next
    End Sub

    ''' <summary>
    ''' Leaving replace mode empties the replacement box, so a later switch back to Replace starts
    ''' from blank text.
    ''' </summary>
    Private Sub ReplaceRadio_CheckedChanged(sender As Object, e As EventArgs) Handles ReplaceRadio.CheckedChanged
        If ReplaceRadio.Checked = True Then
            ReplaceTextBox.ReadOnly = False
        Else
            ReplaceTextBox.ReadOnly = True
            ReplaceTextBox.Clear()
        End If
    End Sub


    Private Async Sub StartButton_Click(sender As Object, e As EventArgs) Handles StartButton.Click
        ' Checked before anything is renamed: both boxes must be non-empty and the folder must
        ' exist, or the run never starts.
        If Me.FolderTextBox.Text = String.Empty Or Me.FindTextBox.Text = String.Empty Then
            MessageBoxEx.Show(Me, "Please make sure the fields are filled up.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return
        ElseIf Not Directory.Exists(Me.FolderTextBox.Text) Then
            MessageBoxEx.Show(Me, "The directory you chose doesn't exist.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return
        Else

            Me._running = True
            Me._runCount += 1
            Dim ThisRun As Integer = Me._runCount
            Me.StartButton.Enabled = False
            Me.StopButton.Enabled = True

            ' Only files directly in the folder are listed, once, before the loop; files added
            ' later or in subfolders are not touched.
            Dim FileArray As String() = System.IO.Directory.GetFiles(FolderTextBox.Text)
            Dim FilePath As String
            Dim FileName As String
            Dim isRemove As Boolean
            Dim isReplace As Boolean
            Dim isPrefix As Boolean
            Dim isSuffix As Boolean

            ' The mode is fixed at Start, but FindTextBox and ReplaceTextBox are read again for
            ' each file, so edits made during a run apply to the files that follow.
            isRemove = Me.RemoveRadio.Checked
            isReplace = Me.ReplaceRadio.Checked
            isPrefix = Me.PrefixRadio.Checked
            isSuffix = Me.SuffixRadio.Checked

            For Each FilePath In FileArray
                ' If Stop is pressed during the delay below, no new Start follows and this file is
                ' still renamed; the loop then exits at the next file.
                If Me._running = True Then
                    Dim BaseName As String = Path.GetFileNameWithoutExtension(FilePath)
                    FileName = Path.GetFileName(FilePath)

                    Me.MessageLabel.Text = "Now Processing: " & FileName & "..."
                    ' Yielding here lets the label repaint and the Stop button respond between
                    ' files.
                    Await System.Threading.Tasks.Task.Delay(100)
                    ' After Stop and a new Start, the new run takes this file and resets the label and buttons.
                    If ThisRun <> Me._runCount Then Return

                    Try
                        If isPrefix Or isSuffix Then
                            ' The text goes next to the base name, never into the extension: "a.txt"
                            ' with "_x" becomes "a_x.txt".
                            Dim NewPath As String = Path.Combine(Path.GetDirectoryName(FilePath), BaseName & Me.FindTextBox.Text & Path.GetExtension(FileName))

                            ' Prefix mode discards the suffix path and puts the text before the
                            ' full name: "a.txt" with "_x" becomes "_xa.txt".
                            If isPrefix Then
                                NewPath = Path.Combine(Path.GetDirectoryName(FilePath), Me.FindTextBox.Text & FileName)
                            End If
                            Rename(FilePath, NewPath)
                        ElseIf isRemove Then
                            Dim NewName As String
                            Dim Pieces() As String
                            ' Each comma-separated piece is removed in order from the whole name,
                            ' including the extension: "a-b.txt" with "-,b" becomes "ab.txt" and
                            ' then "a.txt".
                            Pieces = Me.FindTextBox.Text.Split(","c)
                            Dim PieceIndex As Integer
                            NewName = FileName
                            For PieceIndex = 0 To Pieces.Length - 1
                                NewName = NewName.Replace(Pieces(PieceIndex), String.Empty)
                            Next PieceIndex
                            Rename(FilePath, Path.Combine(Path.GetDirectoryName(FilePath), NewName))
                        ElseIf isReplace Then
                            Dim NewName As String
                            Dim Pieces() As String
                            ' Every piece is replaced by the same text: "a-b c.txt" with "-, " and
                            ' "_" becomes "a_b_c.txt".
                            Pieces = Me.FindTextBox.Text.Split(","c)
                            Dim PieceIndex As Integer
                            NewName = FileName
                            For PieceIndex = 0 To Pieces.Length - 1
                                NewName = NewName.Replace(Pieces(PieceIndex), Me.ReplaceTextBox.Text)
                            Next PieceIndex
                            Rename(FilePath, Path.Combine(Path.GetDirectoryName(FilePath), NewName))
                        End If
                    Catch ex As Exception
                        ' A failed file gets its own message, and the loop goes on with the next
                        ' file.
                        MessageBoxEx.Show(Me, "An error occured in the process of renaming the file " & FileName & ". This is what went wrong: " & Environment.NewLine & "ERROR: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        Continue For
                    End Try
                Else
                    Exit For
                End If
            Next FilePath

            ' Reached when the list is finished and also after a Stop; a run replaced by a newer
            ' Start has already returned, so it leaves the newer run's label and buttons alone.
            Me.MessageLabel.Text = "Done."
            Me._running = False
            Me.StartButton.Enabled = True
            Me.StopButton.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Only clears the flag and swaps the buttons; the running loop ends on its own at its next
    ''' check.
    ''' </summary>
    Private Sub StopButton_Click(sender As Object, e As EventArgs) Handles StopButton.Click
        Me._running = False
        Me.StartButton.Enabled = True
        Me.StopButton.Enabled = False
    End Sub
End Class
