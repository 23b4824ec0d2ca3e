Imports System.Reflection

''' <summary>
''' Drives the program as a user would. While an action runs, a timer looks at the topmost modal
''' form: a message box has its text kept and is closed; any other dialog gets the next answer,
''' called again on later ticks until it returns True. Answers run from the message loop, not from
''' the tick, so a dialog that an answer opens is answered too.
''' </summary>
Friend Module Dialogs

    Friend Function Answer(action As Action, ParamArray answers() As Func(Of Form, Boolean)) As List(Of String)
        Dim messages As New List(Of String)
        Dim waiting As New Queue(Of Func(Of Form, Boolean))(answers)
        Dim given As New Dictionary(Of Form, Func(Of Form, Boolean))
        Dim busy As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                If dialog Is Nothing OrElse busy.Contains(dialog) Then Return
                Dim text = dialog.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then
                    messages.Add(text.GetValue(dialog))
                    dialog.Close()
                    Return
                End If
                If Not given.ContainsKey(dialog) Then given(dialog) = waiting.Dequeue()
                busy.Add(dialog)
                dialog.BeginInvoke(Sub() If Not given(dialog)(dialog) Then busy.Remove(dialog))
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

    ''' <summary>
    ''' Types a path into a file dialog's "File name:" box and clicks Open or Save.
    ''' </summary>
    Friend Function FileName(path As String) As Func(Of Form, Boolean)
        Return Function(dialog)
                   Dim label = dialog.Controls.OfType(Of Label).First(Function(l) l.Text = "File name:")
                   dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Top <= label.Bottom AndAlso c.Bottom >= label.Top).Text = path
                   Return Click(dialog, "Open", "Save")
               End Function
    End Function

    ''' <summary>
    ''' Types text into an input box and clicks OK.
    ''' </summary>
    Friend Function Typed(text As String) As Func(Of Form, Boolean)
        Return Function(dialog)
                   dialog.Controls.OfType(Of TextBox).First.Text = text
                   Return Click(dialog, "OK")
               End Function
    End Function

    Private Function Click(dialog As Form, ParamArray names() As String) As Boolean
        dialog.Controls.OfType(Of Button).First(Function(b) names.Contains(b.Text)).PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' The path of a test file, or of a fresh copy of it where a job rewrites the file.
    ''' </summary>
    Friend Function Data(name As String, Optional copy As Boolean = False) As String
        Dim source = IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "data", name)
        If Not copy Then Return source
        Dim target = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & "_" & name)
        IO.File.Copy(source, target)
        Return target
    End Function

    ''' <summary>
    ''' Shows the main window and opens a file through FILE > OPEN; returns the messages shown.
    ''' </summary>
    Friend Function Open(path As String) As List(Of String)
        Return Answer(Sub()
                          Program.Forms.Form1.Show()
                          Program.Forms.Form1.mnuOpenFile.PerformClick()
                      End Sub, FileName(path))
    End Function

End Module
