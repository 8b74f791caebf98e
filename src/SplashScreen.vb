Public Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblTitle.Text = My.Application.Info.Title
    End Sub

    Private Sub tmrSplash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSplash.Tick
        Me.tmrSplash.Enabled = False

        ' The message loop runs with no main form, so the splash hands on to the main window,
        ' Edit mode in both versions.
        frmEdit.ShowEditMode()
        Me.Close()
    End Sub
End Class
