Namespace My
    ''' <summary>
    ''' Start of the program: the application framework opens the contact book as its main form.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.LinqToObjectsVB.frmContactBook
        End Sub

    End Class
End Namespace
