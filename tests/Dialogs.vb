<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Dialogs
    ''' <summary>
    ''' Clicks Button and answers each modal dialog that it opens, as a user would, with the next of
    ''' Answers: the text of a button to press, or a path typed as the file name before Save or
    ''' Open. A dialog left without an answer is closed. Returns the dialogs' titles in turn.
    ''' </summary>
    Function Click(ByVal Button As Button, ByVal ParamArray Answers As String()) As List(Of String)
        Return Answer(AddressOf Button.PerformClick, Answers)
    End Function

    ''' <summary>
    ''' Runs Act and answers its modal dialogs as Click does.
    ''' </summary>
    Function Answer(ByVal Act As Action, ByVal ParamArray Answers As String()) As List(Of String)
        Dim Pending As New Queue(Of String)(Answers)
        Dim Titles As New List(Of String)
        Dim Answered As Form = Nothing
        Dim Clock As New Timer With {.Interval = 50}

        AddHandler Clock.Tick,
            Sub()
                Dim Dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.Modal AndAlso F IsNot Answered)
                If Dialog Is Nothing Then Return
                Answered = Dialog
                Titles.Add(Dialog.Text)
                If Pending.Count = 0 Then
                    Dialog.Close()
                ElseIf Pending.Peek.StartsWith("/") Then
                    Dialog.Controls.OfType(Of ComboBox).First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = Pending.Dequeue
                    Dialog.AcceptButton.PerformClick()
                Else
                    Dialog.Controls.OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = Pending.Peek).PerformClick()
                    Pending.Dequeue()
                End If
            End Sub
        Clock.Start()
        Act()
        Clock.Stop()
        Return Titles
    End Function
End Module
