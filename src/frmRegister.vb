Public Class frmRegister

    ''' <summary>
    ''' Stores the name and code where MyClsRegister reads them. Nothing is judged here: the check
    ''' runs when the program next starts.
    ''' </summary>
    Private Sub llOK_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llOK.LinkClicked
        If txtUserName.Text = "" Or txtCode.Text = "" Then
            MessageBox.Show("Please enter your user name and registration code.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim sk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey _
        ("Software\" & ainfo.Company & "\Quanoren Flash Desktop")
        sk.SetValue("UserName", txtUserName.Text)
        sk.SetValue("Code", txtCode.Text)
        sk.Close()
        MessageBox.Show("Thank you. Your registration code will be checked when the program next starts.", "Register", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub llCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCancel.LinkClicked
        Me.Close()
    End Sub
End Class
