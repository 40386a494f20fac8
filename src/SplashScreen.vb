''' <summary>
''' At start Machine shows a new splash while its own Opacity is 0; the splash closes itself and
''' then shows the machine. With ShowAbout set it is the about box, which stays until closed.
''' </summary>
Public Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkShowSplash.Checked = ShowSplash
        tmrClose.Enabled = Not ShowAbout
    End Sub

    Private Sub tmrClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClose.Tick
        Me.Close()
    End Sub

    Private Sub SplashScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, pctFrame.Click, pctBraravo.Click, lblTitle.Click
        Me.Close()
    End Sub

    ' ShowSplash is saved with the other preferences as "Show Splash Screen".
    Private Sub chkShowSplash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowSplash.CheckedChanged
        ShowSplash = chkShowSplash.Checked
    End Sub

    Private Sub SplashScreen_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If ShowAbout = True Then
            ShowAbout = False
        Else
            Machine.Opacity = 1
        End If
    End Sub

End Class
