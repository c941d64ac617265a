''' <summary>
''' Keeps a checklist of tasks in a checked list box, with a label showing how many there are. Text
''' typed into the task box is added as a task, unless it is one of four slash commands: clear,
''' close, import or export. Export and Import move the list to and from a text file, one item per
''' line, and both use file number 1. Exiting goes through ProgramEnd, which offers an export when
''' the list is not empty. Exp is a flag that the save dialog's FileOk event raises and that Export
''' consumes to show its success message.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Task count shown in lblTasks. It goes up by one on each add, drops to 0 on clear, and is
    ''' reset from Items.Count after removal and import.
    ''' </summary>
    Dim Tasks As Integer
    ''' <summary>
    ''' Holds 1 from the moment the save dialog accepts a file until Export reports success, and 0
    ''' otherwise.
    ''' </summary>
    Dim Exp As Integer

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' A command must be the whole text of the box; any other text becomes a new task.
        Select Case txtTask.Text
            Case "/clear"
                ClearAll()
                txtTask.Text = ""
            Case "/close"
                ProgramEnd()
                txtTask.Text = ""
            Case "/import"
                Import()
                txtTask.Text = ""
            Case "/export"
                Export()
                txtTask.Text = ""
            Case Else
                If chkTimestamp.Checked = True Then
                    ' The timestamp becomes part of the item text, for example "14:05:09 | Buy
                    ' milk", so it is exported and imported along with the task.
                    lstTasks.Items.Add(TimeString & " | " & txtTask.Text)
                    txtTask.Clear()
                    txtTask.Focus()
                    Tasks = Tasks + 1
                    lblTasks.Text = Tasks & " Tasks"
                Else
                    lstTasks.Items.Add(txtTask.Text)
                    txtTask.Clear()
                    txtTask.Focus()
                    Tasks = Tasks + 1
                    lblTasks.Text = Tasks & " Tasks"
                End If
        End Select
    End Sub

    Sub ClearAll()
        ' Adding the style values combines the icon and button options. Only Yes clears the list.
        Dim Alert = MsgBox("Clear All Tasks?", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")

        If Alert = MsgBoxResult.Yes Then
            lstTasks.Items.Clear()
            Tasks = 0
            lblTasks.Text = Tasks & " Tasks"
        End If
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ClearAll()
    End Sub

    Sub ProgramEnd()
        Dim Alert As MsgBoxResult
        ' An empty list ends the program without asking.
        If lstTasks.Items.Count > 0 Then
            Alert = MsgBox("The List is not Empty, Do you Want to Save the List Before Exit the Program?", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Warning")
            If Alert = MsgBoxResult.Yes Then
                ' A cancelled save returns to the list rather than ending without it.
                If Export() Then End
            Else
                End
            End If
        Else
            End
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ProgramEnd()
        ' ProgramEnd returns only when the save was cancelled, so the window stays open.
        e.Cancel = True
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tasks = 0
        Exp = 0
        lblTasks.Text = Tasks & " Tasks"
        lstTasks.Height = 240
    End Sub

    Private Sub chkOnTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnTop.CheckedChanged
        If chkOnTop.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        ' CheckedItems shrinks after each removal, so index 0 is always the next checked item, and
        ' the loop stops once none are left.
        While lstTasks.CheckedItems.Count > 0
            lstTasks.Items.Remove(lstTasks.CheckedItems.Item(0))
            Tasks = lstTasks.Items.Count
            lblTasks.Text = Tasks & " Tasks"
        End While
    End Sub

    Private Sub cmdCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckAll.Click
        Dim Counter As Integer
        ' On an empty list the range is 0 To -1, so the loop does not run.
        For Counter = 0 To lstTasks.Items.Count - 1
            lstTasks.SetItemChecked(Counter, True)
        Next
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ProgramEnd()
    End Sub

    Private Sub cmdUncheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUncheckAll.Click
        Dim Counter As Integer
        For Counter = 0 To lstTasks.Items.Count - 1
            lstTasks.SetItemChecked(Counter, False)
        Next
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Ties the list and both labels to the form height. For example, a height of 436 gives a
        ' list height of 240, the same as at load, and a label top of 370.
        lstTasks.Height = Me.Height - 196
        lblTasks.Top = lstTasks.Height + 130
        llblBlog.Top = lstTasks.Height + 130
    End Sub

    Function Export() As Boolean
        Dim Counter As Integer

        ExportTasks.Filter = "Text files (*.txt)|*.txt"

        ' Returns True only after the file has been written. Cancelling the dialog returns False,
        ' which ProgramEnd relies on to keep the program open.
        If ExportTasks.ShowDialog() = DialogResult.OK AndAlso ExportTasks.FileName <> "" Then
            ' Output mode replaces the contents of an existing file.
            FileOpen(1, ExportTasks.FileName, OpenMode.Output)
            For Counter = 0 To lstTasks.Items.Count - 1
                PrintLine(1, lstTasks.Items.Item(Counter).ToString)
            Next
            FileClose(1)

            ' The message appears only when the FileOk handler has set the flag during this
            ' dialog.
            If Exp = 1 Then
                MsgBox("Your Tasks has been Exported Successfully!", MsgBoxStyle.Information, "Success!")
                Exp = 0
            End If
            Return True
        End If
        Return False
    End Function

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Export()
    End Sub

    Sub Import()
        ImportTasks.Filter = "Text files (*.txt)|*.txt"

        If ImportTasks.ShowDialog() = DialogResult.OK AndAlso ImportTasks.FileName <> "" Then
            ' Each line read is added after the items already in the list rather than replacing
            ' them.
            FileOpen(1, ImportTasks.FileName, OpenMode.Input)
            Do While Not EOF(1)
                lstTasks.Items.Add(LineInput(1))
            Loop
            FileClose(1)
            ' The count covers the whole list, including items that were there before the import.
            Tasks = lstTasks.Items.Count
            lblTasks.Text = Tasks & " Tasks"
        End If
    End Sub

    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Import()
    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        frmAbout.Show()
    End Sub

    Private Sub llblBlog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblBlog.LinkClicked
        ' The label's own text is handed to the shell as the target to open.
        System.Diagnostics.Process.Start(llblBlog.Text)
    End Sub

    Private Sub ExportTasks_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ExportTasks.FileOk
        ' FileOk fires while the dialog is still open, before ShowDialog returns OK to Export.
        Exp = 1
    End Sub
End Class
