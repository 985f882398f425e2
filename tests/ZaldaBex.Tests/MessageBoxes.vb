Imports System.Reflection

''' <summary>
''' Answers the message boxes and modal dialogs that an action opens: each is closed with the next
''' answer given (OK once they run out), and its text is kept (a dialog's caption in brackets).
''' Mono keeps a message box's text in the form's msgbox_text field.
''' </summary>
Public Module MessageBoxes
    Public Function Answer(action As Action, ParamArray answers As DialogResult()) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                    Dim field = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    texts.Add(If(field Is Nothing, "[" & box.Text & "]", CStr(field.GetValue(box))))
                    box.DialogResult = If(texts.Count <= answers.Length, answers(texts.Count - 1), DialogResult.OK)
                Next
            End Sub
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return texts
    End Function
End Module
