' Stand-in for Windows' Active Desktop interface (VBActiveDesktop), which only Windows has. It keeps
' the wallpaper last set and, when the changes are applied, writes it to standard output.
Namespace VBActiveDesktop

    <Flags()> Public Enum AD_APPLY
        AD_APPLY_SAVE = 1
        AD_APPLY_HTMLGEN = 2
        AD_APPLY_REFRESH = 4
    End Enum

    Public Class ActiveDesktop
        Private Wallpaper As String

        Public Sub SetWallpaper(ByVal pwszWallpaper As String, ByVal dwReserved As Integer)
            Wallpaper = pwszWallpaper
        End Sub

        Public Sub ApplyChanges(ByVal dwFlags As AD_APPLY)
            Console.WriteLine("Active Desktop wallpaper: " & Wallpaper)
        End Sub
    End Class

End Namespace
