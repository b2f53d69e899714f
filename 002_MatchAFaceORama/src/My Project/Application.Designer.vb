Namespace My

    ' MyType WindowsForms: the compiler supplies Sub Main, which runs My.Application; this part
    ' names the form that it opens first.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Match_A_Face_O_Rama.MatchingGameForm
        End Sub
    End Class
End Namespace
