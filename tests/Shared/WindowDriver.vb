Imports System.Linq
Imports System.Reflection

' How the window tests of both programs drive the forms as a user does: a control's own events
' raised, rows clicked, the windows that open meanwhile answered by a timer (Mono's message box
' form keeps its text in msgbox_text), and the layout check.
<CollectionDefinition("Windows", DisableParallelization:=True)>
Public Class WindowsCollection
End Class

' Another program's object in a file handed to a window; Built tells whether a read made one.
<Serializable>
Public Class Foreign
    Public Shared Built As Boolean

    <Runtime.Serialization.OnDeserialized>
    Private Sub Deserialized(ByVal context As Runtime.Serialization.StreamingContext)
        Built = True
    End Sub
End Class

Friend Module WindowDriver

    ' Raises a control's own event (OnClick, OnMouseDown, OnValidating ...) as a user's action does.
    Friend Sub Raise(ByVal control As Control, ByVal name As String, ByVal e As EventArgs)
        control.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ' A number typed key by key into a field's edit box, then Enter, on which Mono's field validates,
    ' or the field left without Enter.
    Friend Sub Typed(ByVal field As NumericUpDown, ByVal number As String, Optional ByVal leave As Boolean = False)
        Dim box = field.Controls.OfType(Of TextBox)().First()
        For i = 1 To number.Length
            box.Text = number.Substring(0, i)
        Next
        If leave Then Raise(field, "OnLeave", EventArgs.Empty) Else Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ' A message box's text; Nothing for another form.
    Friend Function MessageText(ByVal form As Form) As String
        Dim text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(text Is Nothing, Nothing, CStr(text.GetValue(form)))
    End Function

    ' Lets the forms run until Done holds or the seconds are up.
    Friend Sub RunUntil(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until done() Or Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Runs the action (and lets the forms run until Count boxes have shown, at most 60 s); each
    ' message box it shows is answered with the given button (else closed) and its text returned.
    Friend Function Messages(ByVal action As Action, Optional ByVal answer As String = Nothing, Optional ByVal count As Integer = 0) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms
                                           Dim text = MessageText(open)
                                           If text Is Nothing Then Continue For
                                           texts.Add(text)
                                           If answer Is Nothing Then open.Close() Else FindButton(open, answer).PerformClick()
                                           Exit For
                                       Next
                                   End Sub
            timer.Start()
            action()
            RunUntil(Function() texts.Count >= count, 60)
        End Using
        Return texts
    End Function

    ' Runs the action while the first other form that opens is handed to the answer (once).
    Friend Sub Answering(ByVal main As Form, ByVal action As Action, ByVal answer As Action(Of Form))
        Dim answered As Boolean
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim open = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot main And f.Visible)
                                       If open IsNot Nothing And Not answered Then answered = True : answer(open)
                                   End Sub
            timer.Start()
            action()
        End Using
        Assert.True(answered)
    End Sub

    ' Runs the action and lets the forms run until each answer is used (at most 60 s): each time
    ' another window (of no type Main, not open before) comes on top, the next answer takes it (a
    ' window beyond the answers is cancelled, and the count fails). An answer that fails cancels
    ' its window and fails the test. An answer may itself answer the windows of what it does.
    Friend Sub AnsweringInTurn(ByVal main As Type, ByVal action As Action, ByVal answers() As Action(Of Form))
        Dim count As Integer, last As Form = Nothing, failed As Exception = Nothing
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible And Not main.IsInstanceOfType(f) And Not before.Contains(f))
                                       If top Is last Then Return
                                       last = top
                                       If top Is Nothing Then Return
                                       count += 1
                                       Try
                                           If count <= answers.Length And failed Is Nothing Then answers(count - 1)(top) Else top.DialogResult = DialogResult.Cancel
                                       Catch ex As Exception
                                           failed = ex
                                           top.DialogResult = DialogResult.Cancel
                                       End Try
                                   End Sub
            timer.Start()
            action()
            RunUntil(Function() count >= answers.Length Or failed IsNot Nothing, 60)
        End Using
        If failed IsNot Nothing Then Throw failed
        Assert.Equal(answers.Length, count)
    End Sub

    ' Answers Mono's own form of the save or open dialog, whichever is shown: the path typed in,
    ' then Save or Open.
    Friend Function FileChosen(ByVal save As FileDialog, ByVal open As FileDialog, ByVal path As String) As Action(Of Form)
        Dim field = Function(dialog As FileDialog, member As String) GetType(FileDialog).GetField(member, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        Return Sub(shown)
                   Dim dialog As FileDialog = If(field(save, "form") Is shown, save, open)
                   CType(field(dialog, "fileNameComboBox"), ComboBox).Text = path
                   CType(field(dialog, "openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ' A dialog's button, wherever it sits in the dialog.
    Friend Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = text Then Return child
            Dim inner = FindButton(child, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ' A row clicked with the mouse: the list takes the focus, the row the focus and selection.
    Friend Sub ClickRow(ByVal list As ListView, ByVal row As Integer)
        list.Focus()
        list.Items(row).Selected = True
        list.Items(row).Focused = True
        Raise(list, "OnClick", EventArgs.Empty)
    End Sub

    ' Rows first to last chosen in a step list (click, Shift+click).
    Friend Sub Choose(ByVal list As ListView, ByVal first As Integer, ByVal last As Integer)
        list.Focus()
        list.SelectedItems.Clear()
        For row = first To last
            list.Items(row).Selected = True
        Next
    End Sub

    ' Every visible control lies inside its container and clear of its visible siblings; each tab
    ' page is looked at in turn. A scrolling panel (the lamp grid) may hold more than it shows.
    Friend Sub AssertLaidOut(ByVal parent As Control)
        Dim shown = parent.Controls.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        For Each c In shown
            Assert.True(parent.ClientRectangle.Contains(c.Bounds), c.Name & " is cut off in " & parent.Name)
            Dim hit = shown.FirstOrDefault(Function(other) other IsNot c AndAlso other.Bounds.IntersectsWith(c.Bounds))
            Assert.True(hit Is Nothing, c.Name & " overlaps " & hit?.Name)
            If TypeOf c Is TabControl Then
                For Each page As TabPage In CType(c, TabControl).TabPages
                    CType(c, TabControl).SelectedTab = page
                    AssertLaidOut(page)
                Next
            ElseIf TypeOf c Is GroupBox OrElse (TypeOf c Is Panel AndAlso Not CType(c, Panel).AutoScroll) Then
                AssertLaidOut(c)
            End If
        Next
    End Sub

End Module
