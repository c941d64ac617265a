<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTask = New System.Windows.Forms.TextBox()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkOnTop = New System.Windows.Forms.CheckBox()
        Me.chkTimestamp = New System.Windows.Forms.CheckBox()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.lstTasks = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.cmdCheckAll = New System.Windows.Forms.Button()
        Me.cmdUncheckAll = New System.Windows.Forms.Button()
        Me.cmdAbout = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblTasks = New System.Windows.Forms.Label()
        Me.ImportTasks = New System.Windows.Forms.OpenFileDialog()
        Me.ExportTasks = New System.Windows.Forms.SaveFileDialog()
        Me.llblBlog = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Task:"
        '
        'txtTask
        '
        Me.txtTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtTask.Location = New System.Drawing.Point(65, 9)
        Me.txtTask.Name = "txtTask"
        Me.txtTask.Size = New System.Drawing.Size(540, 26)
        Me.txtTask.TabIndex = 1
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(613, 6)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(75, 29)
        Me.cmdNew.TabIndex = 2
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkOnTop)
        Me.GroupBox1.Controls.Add(Me.chkTimestamp)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(179, 71)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preferences"
        '
        'chkOnTop
        '
        Me.chkOnTop.AutoSize = True
        Me.chkOnTop.Location = New System.Drawing.Point(6, 46)
        Me.chkOnTop.Name = "chkOnTop"
        Me.chkOnTop.Size = New System.Drawing.Size(172, 17)
        Me.chkOnTop.TabIndex = 5
        Me.chkOnTop.Text = "Stay on Top of Other &Windows"
        Me.chkOnTop.UseVisualStyleBackColor = True
        '
        'chkTimestamp
        '
        Me.chkTimestamp.AutoSize = True
        Me.chkTimestamp.Location = New System.Drawing.Point(6, 19)
        Me.chkTimestamp.Name = "chkTimestamp"
        Me.chkTimestamp.Size = New System.Drawing.Size(114, 17)
        Me.chkTimestamp.TabIndex = 0
        Me.chkTimestamp.Text = "&Display Timestamp"
        Me.chkTimestamp.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(6, 40)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(188, 23)
        Me.cmdClear.TabIndex = 10
        Me.cmdClear.Text = "Clear &All Tasks"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'lstTasks
        '
        Me.lstTasks.CheckOnClick = True
        Me.lstTasks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstTasks.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lstTasks.FormattingEnabled = True
        Me.lstTasks.HorizontalScrollbar = True
        Me.lstTasks.Location = New System.Drawing.Point(16, 118)
        Me.lstTasks.Name = "lstTasks"
        Me.lstTasks.Size = New System.Drawing.Size(670, 235)
        Me.lstTasks.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdClear)
        Me.GroupBox2.Controls.Add(Me.cmdRemove)
        Me.GroupBox2.Location = New System.Drawing.Point(201, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 71)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tasks Actions"
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(6, 14)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(188, 23)
        Me.cmdRemove.TabIndex = 9
        Me.cmdRemove.Text = "Clear Chec&ked Tasks"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdExport)
        Me.GroupBox3.Controls.Add(Me.cmdImport)
        Me.GroupBox3.Controls.Add(Me.cmdCheckAll)
        Me.GroupBox3.Controls.Add(Me.cmdUncheckAll)
        Me.GroupBox3.Location = New System.Drawing.Point(407, 41)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 71)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "List Actions"
        '
        'cmdExport
        '
        Me.cmdExport.Location = New System.Drawing.Point(106, 43)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(88, 23)
        Me.cmdExport.TabIndex = 11
        Me.cmdExport.Text = "&Export Tasks"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(6, 43)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(88, 23)
        Me.cmdImport.TabIndex = 10
        Me.cmdImport.Text = "&Import Tasks"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'cmdCheckAll
        '
        Me.cmdCheckAll.Location = New System.Drawing.Point(6, 14)
        Me.cmdCheckAll.Name = "cmdCheckAll"
        Me.cmdCheckAll.Size = New System.Drawing.Size(88, 23)
        Me.cmdCheckAll.TabIndex = 9
        Me.cmdCheckAll.Text = "&Check All"
        Me.cmdCheckAll.UseVisualStyleBackColor = True
        '
        'cmdUncheckAll
        '
        Me.cmdUncheckAll.Location = New System.Drawing.Point(106, 14)
        Me.cmdUncheckAll.Name = "cmdUncheckAll"
        Me.cmdUncheckAll.Size = New System.Drawing.Size(88, 23)
        Me.cmdUncheckAll.TabIndex = 10
        Me.cmdUncheckAll.Text = "&Uncheck All"
        Me.cmdUncheckAll.UseVisualStyleBackColor = True
        '
        'cmdAbout
        '
        Me.cmdAbout.Location = New System.Drawing.Point(613, 49)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(75, 29)
        Me.cmdAbout.TabIndex = 7
        Me.cmdAbout.Text = "A&bout"
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(613, 80)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 29)
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblTasks
        '
        Me.lblTasks.AutoSize = True
        Me.lblTasks.Location = New System.Drawing.Point(632, 365)
        Me.lblTasks.Name = "lblTasks"
        Me.lblTasks.Size = New System.Drawing.Size(45, 13)
        Me.lblTasks.TabIndex = 9
        Me.lblTasks.Text = "0 Tasks"
        '
        'ImportTasks
        '
        Me.ImportTasks.Title = "Tasks Import"
        '
        'ExportTasks
        '
        Me.ExportTasks.FileName = "To Do List"
        Me.ExportTasks.Title = "Tasks Export"
        '
        'llblBlog
        '
        Me.llblBlog.AutoSize = True
        Me.llblBlog.Location = New System.Drawing.Point(13, 365)
        Me.llblBlog.Name = "llblBlog"
        Me.llblBlog.Size = New System.Drawing.Size(139, 13)
        Me.llblBlog.TabIndex = 10
        Me.llblBlog.TabStop = True
        Me.llblBlog.Text = "http://tasks-blog.example"
        '
        'frmMain
        '
        Me.AcceptButton = Me.cmdNew
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(702, 395)
        Me.Controls.Add(Me.llblBlog)
        Me.Controls.Add(Me.lblTasks)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lstTasks)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.txtTask)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(710, 1000)
        Me.MinimumSize = New System.Drawing.Size(710, 429)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "To Do List"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTask As System.Windows.Forms.TextBox
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTimestamp As System.Windows.Forms.CheckBox
    Friend WithEvents lstTasks As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents chkOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents cmdCheckAll As System.Windows.Forms.Button
    Friend WithEvents cmdUncheckAll As System.Windows.Forms.Button
    Friend WithEvents lblTasks As System.Windows.Forms.Label
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents ImportTasks As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ExportTasks As System.Windows.Forms.SaveFileDialog
    Friend WithEvents llblBlog As System.Windows.Forms.LinkLabel

End Class
