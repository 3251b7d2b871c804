''' <summary>
''' On load it counts this launch through MyClsExpired with a limit of 15, then either shows the
''' remaining tries or reports expiry and relabels the continue link as "Unlock". That link opens
''' the main form and disposes this one while it still reads "Continue", otherwise it opens the
''' registration dialog modally. Closing this form exits the application, which ends the message
''' loop Main started without a main form.
''' </summary>
Public Class frmTrailTip

    Const trialTimes As Byte = 15

    Private Sub frmTrailTip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ainfo.Title & " " & ainfo.Version
        If FlashDesktop.MyClsExpired.IsExpired(trialTimes) Then
            lblDayLeft.Text = "Your trial period has elapsed."
            llContinue.Text = "Unlock"
        Else
            lblDayLeft.Text = FlashDesktop.MyClsExpired.remainTimes(trialTimes) & " time(s) left to try"
        End If

    End Sub

    Private Sub llExit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llExit.LinkClicked
        Me.Close()

    End Sub

    Private Sub llPurchase_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llPurchase.LinkClicked
        Try
            Process.Start(ainfo.BuyNowLink)
        Catch
        End Try
    End Sub

    Private Sub llContinue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llContinue.LinkClicked
        If llContinue.Text = "Continue" Then
            Dim frmMain As New frmMain
            frmMain.Show()
            Me.Dispose()
        Else
            Dim regStat As New frmRegister
            regStat.ShowDialog()
        End If
    End Sub

    Private Sub frmTrailTip_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Application.Exit()
    End Sub
End Class
