' Shows an about-and-contact window that fades in on load and fades out on close, using one timer
' that steps opacity by 0.1. On load it fills a label from ainfo and, when blnRegistered is set,
' turns the register link into a registered-name caption. Each link hands a file, web address or
' mailto string to Process.Start. The Closing handler sets blnFadeout and then waits while the
' timer runs the fade-out.
Imports System.ComponentModel

Public Class frmHelpAndContact
    Private Sub frmHelpAndContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        ' Starting fully transparent lets the timer, enabled just above, reach full opacity in ten
        ' steps of 0.1.
        Me.Opacity = 0.0
        Dim SoftInfo As String
        SoftInfo = ainfo.Title & " " & ainfo.Version & Environment.NewLine
        SoftInfo = SoftInfo & ainfo.Description & Environment.NewLine
        SoftInfo = SoftInfo & ainfo.Copyright & Environment.NewLine
        SoftInfo = SoftInfo & ainfo.Company & Environment.NewLine 'lets add a companyname

        lblSoftInfo.Text = SoftInfo
        If blnRegistered = True Then
            llRegister.LinkBehavior = LinkBehavior.NeverUnderline
            ' Removing the underline makes the link read as plain text, and the click handler
            ' below ignores clicks once registered.
            llRegister.Text = "Registered to " & MyClsRegister.GetRegName()
        End If
    End Sub

    Private Sub llHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llHelp.LinkClicked
        'bring up the helpfile
        Try
            ' The help file sits beside the program, whatever the working folder.
            Process.Start(IO.Path.Combine(Application.StartupPath, "yfdHelp.chm"))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub llOK_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llOK.LinkClicked
        Me.Close()
    End Sub

    Private Sub llWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llWebsite.LinkClicked
        'bring up supporter website
        Try
            Process.Start("http://www.flashsoft.example")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub llRegister_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llRegister.LinkClicked
        'bring up register window
        If blnRegistered = True Then
            Exit Sub
        End If
        Dim frm As New frmRegister
        frm.ShowDialog()
    End Sub

    Private Sub llContact_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llContact.LinkClicked
        'to send an email
        Dim mailstr As String
        mailstr = "mailto:support@flashsoft.example?subject=I am the user of " & ainfo.Title & " " & ainfo.Version
        Try
            Process.Start(mailstr)
        Catch
            MessageBox.Show("failed in sending email!")
        End Try
    End Sub

    Private Sub llPurchase_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llPurchase.LinkClicked
        Try
            ' Failures here are swallowed, so a bad purchase link does nothing visible.
            Process.Start(ainfo.BuyNowLink)
        Catch
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' blnFadeout stays False until Closing runs, so the same tick fades in after load and
        ' fades out only once closing has begun.
        If blnFadeout = True Then
            Me.Opacity = Me.Opacity - 0.1
            If Me.Opacity = 0.0 Then
                Timer1.Enabled = False
            End If
        Else
            Me.Opacity = Me.Opacity + 0.1
            If Me.Opacity = 1 Then
                Timer1.Enabled = False
            End If
        End If
    End Sub

    Private blnFadeout As Boolean
    Private Sub frmHelpAndContact_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'frozen until finished 

        Timer1.Enabled = True
        blnFadeout = True
        ' Closing does not return until opacity reaches zero, and DoEvents lets the timer's Tick
        ' events run while this loop waits.
        While Me.Opacity <> 0
            Application.DoEvents()
        End While
    End Sub

End Class
