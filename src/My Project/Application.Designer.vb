Namespace My
    ''' <summary>
    ''' The start: the compiler's Windows Forms application model calls OnCreateMainForm, and
    ''' Form1 becomes the main form.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.战国无双2PC版全功能修改器.Form1
        End Sub
    End Class
End Namespace
