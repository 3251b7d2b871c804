' Provides the output folder beside the executable and makes an HTML file the Active Desktop
' wallpaper, saving, regenerating and refreshing the desktop.
Imports VBActiveDesktop
Imports System.IO
Module Module1
    Public ReadOnly Property FilePath() As String
        Get
            ' Creates the folder on any read if it is absent; the returned path has no trailing
            ' backslash.
            If Not Directory.Exists(Application.StartupPath & "\FlashDesktop") Then Directory.CreateDirectory(Application.StartupPath & "\FlashDesktop")
            Return Application.StartupPath & "\FlashDesktop"
        End Get
    End Property

    Public Sub SetFlashDesktop(ByVal HtmFileName As String)
        Try
            Dim oActDesk As New ActiveDesktop
            oActDesk.SetWallpaper("", 0)
            oActDesk.SetWallpaper(HtmFileName, 0)
            oActDesk.ApplyChanges(AD_APPLY.AD_APPLY_SAVE Or AD_APPLY.AD_APPLY_HTMLGEN Or AD_APPLY.AD_APPLY_REFRESH)
            oActDesk = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Module
