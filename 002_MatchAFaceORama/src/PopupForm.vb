Public Class PopupForm

    ' The game reuses one popup and shows it with ShowDialog for every judged pick; each time it
    ' becomes visible the timer gives it about a second before it closes and the game goes on.
    Private Sub PopupForm_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        If Visible Then
            closePopupTimer.Start()
        End If
    End Sub

    Private Sub closePopupTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closePopupTimer.Tick
        closePopupTimer.Stop()
        Close()
    End Sub

End Class
