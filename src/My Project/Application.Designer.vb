Namespace My

    ' The start: the compiler supplies Main, which runs My.Application; it opens frmBeberAgua
    ' and ends the program when that form closes.
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BeberAgua.frmBeberAgua
        End Sub
    End Class

End Namespace
