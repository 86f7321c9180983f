' Answers the modal windows that a click opens, as a user would, while the click runs.
Module Dialogs

    ' Message boxes get result; every other modal window is handed to answer once and then closed
    ' if answer left it open.
    Sub Answering(result As DialogResult, answer As Action(Of Form), click As Action)
        Dim seen As New HashSet(Of Form)
        Dim modal As Func(Of Boolean, List(Of Form)) = Function(box) Application.OpenForms.Cast(Of Form)().Where(Function(m) m.Visible AndAlso m.Modal AndAlso (m.GetType.Name = "MessageBoxForm") = box).ToList()
        Dim boxes As New Timer With {.Interval = 100, .Enabled = True}
        Dim windows As New Timer With {.Interval = 300, .Enabled = True}
        AddHandler boxes.Tick, Sub() modal(True).ForEach(Sub(m) m.DialogResult = result)
        AddHandler windows.Tick, Sub()
                                     For Each w In modal(False).Where(Function(m) seen.Add(m)).ToList()
                                         answer?.Invoke(w)
                                         If w.Visible Then w.Close()
                                     Next
                                 End Sub
        click()
        boxes.Dispose() : windows.Dispose()
    End Sub

    ' Types text into an input box or a file dialog and presses its OK or Open button.
    Sub TypeIn(w As Form, text As String)
        w.Controls.OfType(Of TextBox)().Cast(Of Control)().Concat(w.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)).First().Text = text
        w.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK" OrElse b.Text = "Open").PerformClick()
    End Sub
End Module
