Public NotInheritable Class frmSplashScreen
    Private Sub tmrOpen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpen.Tick
        If Me.Opacity < 1 Then
            ' Adds 0.1 per tick, so fading in takes about ten ticks.
            Me.Opacity = Me.Opacity + 0.1
        Else
            Me.Show()
            Me.tmrOpen.Enabled = False
            Me.tmrOpen.Dispose()
            ' Paint now; the table loads below block the UI thread. Under Mono the window is mapped
            ' only once its events are pumped, so they are pumped before the paint.
            Application.DoEvents()
            Me.Refresh()
            Call Base_HanZiZhuYin("")
            Call Base_FanTiZi("")
            Call Base_Rome_Single("")
            Call Base_PhAlFixedFormat("")
            Me.Hide()
            ' Main timer starts only after all four tables load.
            frmMain.tmrOpen.Enabled = True
            Me.Dispose()
            GC.Collect()
        End If
    End Sub

    Private Sub frmSplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.LRC仮名ICON
    End Sub

    Private Sub frmSplashScreen_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If frmMain.Opacity = 1 Then Me.Dispose()
    End Sub
End Class
