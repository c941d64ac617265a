''' <summary>
''' Drives the main to-do window through its own controls, as a user would. xUnit makes a new
''' instance for each test, so each test starts with a fresh, shown frmMain. Add types each text
''' into the task box and presses New, and Items reads the list back in order. Steps that open modal
''' dialogs go through Click or Answer, which give the answers in turn and return the dialog titles,
''' so checking the titles also checks which dialogs opened and in what order.
''' </summary>
Public Class frmMainTests
    Private ReadOnly Form As New frmMain

    Public Sub New()
        ' Showing the form creates its window, which the Visible and layout checks below rely on.
        Form.Show()
    End Sub

    Private Sub Add(ByVal ParamArray Texts As String())
        For Each Task In Texts
            Form.txtTask.Text = Task
            Form.cmdNew.PerformClick()
        Next
    End Sub

    Private Function Items() As String()
        ' The cast expects every list item to be a string; tests compare the resulting arrays in
        ' order.
        Return Form.lstTasks.Items.Cast(Of String).ToArray
    End Function

    Private Function TempFile() As String
        ' Each call uses a new GUID as the file name, so file tests never share a path.
        Return Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString & ".txt")
    End Function

    <Fact>
    Sub Start_OpensWithIconAndEmptyList()
        Assert.Equal("To Do List", Form.Text)
        ' The icon read from the resources is the blank white placeholder, not Mono's default.
        Assert.Equal(Drawing.Color.White.ToArgb, Form.Icon.ToBitmap.GetPixel(8, 8).ToArgb)
        Assert.Empty(Items)
        Assert.Equal("0 Tasks", Form.lblTasks.Text)
    End Sub

    <Fact>
    Sub New_AddsTaskAndClearsBox()
        Add("Buy milk", "Call home")

        Assert.Equal({"Buy milk", "Call home"}, Items)
        Assert.Equal("2 Tasks", Form.lblTasks.Text)
        Assert.Equal("", Form.txtTask.Text)
    End Sub

    <Fact>
    Sub New_WithTimestamp_PrefixesTime()
        Form.chkTimestamp.Checked = True
        Add("Buy milk")

        ' For a task added at 9:05:07 the item reads "09:05:07 | Buy milk": two digits per field
        ' and one space on each side of the bar.
        Assert.Matches("^\d\d:\d\d:\d\d \| Buy milk$", Items(0))
        Assert.Equal("1 Tasks", Form.lblTasks.Text)
    End Sub

    <Fact>
    Sub ClearCommand_ClearsAndIsNotAdded()
        Add("Buy milk")
        Form.txtTask.Text = "/clear"

        ' The single title shows that /clear asks for confirmation once, and that Yes both empties
        ' the list and keeps the command out of it.
        Assert.Equal({"Confirm"}, Click(Form.cmdNew, "Yes"))
        Assert.Empty(Items)
        Assert.Equal("0 Tasks", Form.lblTasks.Text)
        Assert.Equal("", Form.txtTask.Text)
    End Sub

    <Fact>
    Sub Commands_OpenTheirOwnDialogAndNearMissesAreTasks()
        Form.txtTask.Text = "/export"
        ' Cancelling each file dialog must leave the list empty, so neither command was stored as
        ' a task.
        Assert.Equal({"Tasks Export"}, Click(Form.cmdNew, "Cancel"))
        Form.txtTask.Text = "/import"
        Assert.Equal({"Tasks Import"}, Click(Form.cmdNew, "Cancel"))
        Assert.Empty(Items)

        ' Commands match exactly, so a capital letter or a trailing space turns the text into an
        ' ordinary task.
        Add("/Clear", "/clear ")
        Assert.Equal({"/Clear", "/clear "}, Items)
    End Sub

    <Fact>
    Sub ClearAll_EmptiesOnYesOnly()
        Add("Buy milk")

        Click(Form.cmdClear, "No")
        Assert.Equal({"Buy milk"}, Items)
        Assert.Equal({"Confirm"}, Click(Form.cmdClear, "Yes"))
        Assert.Empty(Items)
        Assert.Equal("0 Tasks", Form.lblTasks.Text)
    End Sub

    <Fact>
    Sub ClearChecked_RemovesEveryCheckedTask()
        Add("a", "b", "c", "d")
        ' Items 0, 1 and 3 are checked, leaving only "c" at index 2. The gap between checked items
        ' tests removal as indexes shift.
        Form.lstTasks.SetItemChecked(0, True)
        Form.lstTasks.SetItemChecked(1, True)
        Form.lstTasks.SetItemChecked(3, True)
        Form.cmdRemove.PerformClick()

        Assert.Equal({"c"}, Items)
        Assert.Equal("1 Tasks", Form.lblTasks.Text)
    End Sub

    <Fact>
    Sub CheckAllAndUncheckAll_SetEveryTask()
        Add("a", "b")

        Form.cmdCheckAll.PerformClick()
        Assert.Equal(2, Form.lstTasks.CheckedItems.Count)
        Form.cmdUncheckAll.PerformClick()
        Assert.Equal(0, Form.lstTasks.CheckedItems.Count)
    End Sub

    <Fact>
    Sub StayOnTop_FollowsBox()
        Form.chkOnTop.Checked = True
        Assert.True(Form.TopMost)
        Form.chkOnTop.Checked = False
        Assert.False(Form.TopMost)
    End Sub

    <Fact>
    Sub Export_WritesOneLinePerTaskAndCancelWritesNothing()
        Dim File = TempFile()
        Add("Buy milk", "Call home")

        ' The path is typed into the save dialog's name box and accepted, and then OK dismisses
        ' the Success! message.
        Assert.Equal({"Tasks Export", "Success!"}, Click(Form.cmdExport, File, "OK"))
        Assert.Equal({"Buy milk", "Call home"}, IO.File.ReadAllLines(File))
        IO.File.Delete(File)
        ' The file was deleted just before, so cancelling the save must not create it again.
        Assert.Equal({"Tasks Export"}, Click(Form.cmdExport, "Cancel"))
        Assert.False(IO.File.Exists(File))
    End Sub

    <Fact>
    Sub Import_AppendsEachLineAndCancelChangesNothing()
        Dim File = TempFile()
        IO.File.WriteAllLines(File, {"Buy milk", "Call home"})
        Add("Pay rent")

        ' Only one title is returned, so the import opens no confirmation after the file is
        ' chosen.
        Assert.Equal({"Tasks Import"}, Click(Form.cmdImport, File))
        Assert.Equal({"Pay rent", "Buy milk", "Call home"}, Items)
        Assert.Equal("3 Tasks", Form.lblTasks.Text)
        Click(Form.cmdImport, "Cancel")
        Assert.Equal(3, Items.Length)
    End Sub

    <Fact>
    Sub Exit_CancelledSaveKeepsTheProgramAndList()
        Add("Buy milk")

        ' Yes to saving, then Cancel in the save dialog, from the Exit button and the window's close.
        Assert.Equal({"Warning", "Tasks Export"}, Click(Form.cmdExit, "Yes", "Cancel"))
        ' Close goes through Answer because there is no button to click. A cancelled save must
        ' stop the close.
        Assert.Equal({"Warning", "Tasks Export"}, Answer(AddressOf Form.Close, "Yes", "Cancel"))
        Assert.True(Form.Visible)
        Assert.Equal({"Buy milk"}, Items)
    End Sub

    <Fact>
    Sub About_OpensAboutWindowAndOKClosesIt()
        Form.cmdAbout.PerformClick()
        ' Single fails unless exactly one About window opened.
        Dim About = Application.OpenForms.OfType(Of frmAbout).Single

        Assert.True(About.Visible)
        About.cmdOK.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of frmAbout))
    End Sub

    <Fact>
    Sub Resize_ListFollowsWindowAndLabelsStayBeneath()
        ' The list keeps to whole lines (IntegralHeight), so it is 233 high at most at the 429
        ' minimum height.
        For Each Height In {600, 429}
            Form.Height = Height
            ' Whole-line sizing makes the list up to one item shorter than the window minus 196:
            ' at 600 it lies between 404 minus ItemHeight and 404.
            Assert.InRange(Form.lstTasks.Height, Height - 196 - Form.lstTasks.ItemHeight, Height - 196)
            ' Both labels follow the list's actual, rounded height rather than the window height.
            Assert.Equal(Form.lstTasks.Height + 130, Form.lblTasks.Top)
            Assert.Equal(Form.lstTasks.Height + 130, Form.llblBlog.Top)
        Next
    End Sub
End Class
