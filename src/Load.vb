''' <summary>
''' Checks registration, clears trial counters and opens the main form if valid, else the trial
''' prompt, then runs an unowned message loop.
''' </summary>
Module Load
    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        MyClsRegister.Registered()
        If blnRegistered Then
            MyClsRegister.DelExprie()
            Dim frm As New frmMain
            frm.Show()
        Else
            Dim frm As New FlashDesktop.frmTrailTip
            frm.Show()
        End If

        Application.Run()
    End Sub
End Module
