Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Forms run one at a time: they share the one message loop of the test thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Uses the form as a user would. A dialog is modal, so it is answered from a timer that ticks inside
' its modal loop: the file dialog gets a path typed in and Open (or Cancel) clicked, a message box is
' read and closed.
Friend Module Driver

    Friend Function OpenForm() As Visualisator.Egress_Visualization
        Dim form As New Visualisator.Egress_Visualization()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Clicks the button and picks the file in the dialog it opens; Nothing cancels the dialog.
    Friend Sub ClickAndOpen(button As Button, path As String)
        Answer(button, Sub(dialog) Choose(dialog, path))
    End Sub

    ' Clicks the button and returns the text of the message box that it shows.
    Friend Function ClickAndRead(button As Button) As String
        Dim text As String = Nothing
        Answer(button, Sub(box) text = Read(box))
        Return text
    End Function

    ' Clicks the button, picks the file and returns the text of the message box that follows.
    Friend Function ClickOpenAndRead(button As Button, path As String) As String
        Dim text As String = Nothing
        Answer(button, Sub(dialog) Choose(dialog, path), Sub(box) text = Read(box))
        Return text
    End Function

    ' Sets the bar and raises its Scroll event, as dragging its thumb does.
    Friend Sub ScrollTo(bar As ScrollBar, value As Integer)
        bar.Value = value
        GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New ScrollEventArgs(ScrollEventType.ThumbPosition, value)})
    End Sub

    Private Sub Choose(dialog As Form, path As String)
        If path IsNot Nothing Then Find(Of ComboBox)(dialog, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        Find(Of Button)(dialog, Function(b) b.Text.Replace("&", "") = If(path Is Nothing, "Cancel", "Open")).PerformClick()
    End Sub

    Private Function Read(box As Form) As String
        Read = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
        box.Close()
    End Function

    ' Each reply answers the next new form on top, in turn.
    Private Sub Answer(button As Button, ParamArray replies As Action(Of Form)())
        Dim before = Application.OpenForms.Count
        Dim answered As New List(Of Form)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       If Application.OpenForms.Count <= before Then Return
                                       Dim top = Application.OpenForms(Application.OpenForms.Count - 1)
                                       If answered.Contains(top) Then Return
                                       answered.Add(top)
                                       If answered.Count = replies.Length Then timer.Stop()
                                       replies(answered.Count - 1)(top)
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
    End Sub

    Private Function Find(Of T As Control)(parent As Control, match As Func(Of T, Boolean)) As T
        For Each child As Control In parent.Controls
            Dim found = TryCast(child, T)
            If found IsNot Nothing AndAlso match(found) Then Return found
            found = Find(child, match)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

End Module
