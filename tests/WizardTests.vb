''' <summary>
''' The main wizard as the program shows it, and the help and contact window.
''' </summary>
Public Class WizardTests
    Inherits ProgramTest

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh main form. The base
    ''' class disposes that form along with any other open forms.
    ''' </summary>
    Private ReadOnly Main As New frmMain

    Public Sub New()
        ' DoEvents lets the load handling, including the wizard's OnLoad that shows only the
        ' current page, run before any button is pressed.
        Main.Show()
        Application.DoEvents()
    End Sub

    Private Sub SelectMovie(ByVal Name As String)
        ' Single fails the test if the name is missing or listed twice. DoEvents then lets pending
        ' messages from the selection run before the caller reads the page.
        Main.livSwfFile.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = Name).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Goes from the main page through the file page, with Name selected, to the background page.
    ''' </summary>
    Private Sub ToBackgroundPage(ByVal Name As String, ByVal Stretch As Boolean)
        ' The first Next opens the file page, the second leaves it with the movie chosen, and the
        ' third leaves the page that holds the size choice.
        Press(Main, "Next >")
        SelectMovie(Name)
        Press(Main, "Next >")
        ' Both radio buttons are set explicitly, so the result does not depend on which one the
        ' form checks by default.
        Main.radOriginalSize.Checked = Not Stretch
        Main.radStretch.Checked = Stretch
        Press(Main, "Next >")
    End Sub

    ''' <summary>
    ''' Presses Apply and returns what the Active Desktop was handed.
    ''' </summary>
    Private Function Apply() As String
        ' The Active Desktop stub writes the wallpaper to standard output when changes are
        ' applied, so capturing Console.Out yields exactly what Apply handed it.
        Dim Output As New StringWriter
        Dim Before As TextWriter = Console.Out
        Console.SetOut(Output)
        Try
            ' The text must include the ampersand, because WizardButton matches Text exactly.
            ' Finally restores the console even if the press throws, so later output is not
            ' captured here.
            Press(Main, "&Apply")
        Finally
            Console.SetOut(Before)
        End Try
        Return Output.ToString()
    End Function

    <Fact()> Public Sub HelpWindowShowsProductAndOpensRegisterWindow()
        Dim Info As String = Nothing
        Dim Register As Form = Nothing
        ' The help window is modal, so the answer runs inside its loop. A nested WithModal opens
        ' the register window from it and closes that, then OK closes the help window itself.
        Dim Help As Form = WithModal(Sub() Click(Main.picAbout), _
            Sub(f)
                Dim HelpWindow As frmHelpAndContact = f
                Info = HelpWindow.lblSoftInfo.Text
                Register = WithModal(Sub() Click(HelpWindow.llRegister), Sub(r) r.Close())
                Click(HelpWindow.llOK)
            End Sub)
        Assert.IsType(Of frmHelpAndContact)(Help)
        Assert.False(Help.Visible)
        Assert.StartsWith("Quanoren Flash Desktop V2.0.", Info)
        Assert.Contains(ainfo.Description, Info)
        Assert.Contains(ainfo.Copyright, Info)
        Assert.Contains("Quanoren Inc.", Info)
        Assert.IsType(Of frmRegister)(Register)
    End Sub

    <Fact()> Public Sub FilePageListsMoviesAndPreviewsTheSelectedOne()
        MakeSwf("test-b.swf", 320, 240, 14, Color.Blue, Rate:=12, Frames:=40)
        Press(Main, "Next >")
        Assert.True(Main.wpfile.Visible)
        Assert.Contains("test-b.swf", Main.livSwfFile.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        SelectMovie("test-b.swf")
        ' The 29 bytes follow from MakeSwf. A 5-bit size field plus four 14-bit values is 61 bits,
        ' padded to 8 bytes. Adding 2 rate bytes, 2 frame-count bytes and 9 closing bytes gives a
        ' 21-byte body, and the 8-byte header brings it to 29.
        Assert.Equal({"Valid: True", "Compressed: False", "Version: 6", "Length(Byte): 29", "Size(Pixels): 320 * 240", _
                      "FrameRate: 12", "FrameCount: 40"}, Main.txtFileInfo.Lines)
        Assert.EndsWith("test-b.swf", Main.AxShockwaveFlash1.Movie)
        ' The blue read from the movie's header reaches the preview as RRGGBB hex digits, the form
        ' that the stub's BGColor setter expects.
        Assert.Equal("0000FF", Main.AxShockwaveFlash1.BGColor)
        Assert.True(ButtonEnabled(Main, "Next >"))
    End Sub

    <Fact()> Public Sub AddingAMovieFromTheFolderKeepsItWholeAndListedOnce()
        Dim Movie As String = MakeSwf("test-b.swf", 320, 240, 14, Color.Blue)
        Dim Bytes As Byte() = File.ReadAllBytes(Movie)
        Press(Main, "Next >")
        ' The dialog's file-name box is reached through a private field, so the test can type a
        ' path and accept it as a user would.
        Dim FileName As ComboBox = GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Main.OpenFileDialog1)
        WithModal(Sub() Main.btnAdd.PerformClick(), _
            Sub(f)
                ' Backslashes are not a separator on every platform, so the path is rewritten with
                ' the platform's own separator before it is typed.
                FileName.Text = Movie.Replace("\"c, Path.DirectorySeparatorChar)
                f.AcceptButton.PerformClick()
            End Sub)
        ' Adding a file that is already in the folder must leave its bytes unchanged. The file
        ' must be listed once and become the selection.
        Assert.Equal(Bytes, File.ReadAllBytes(Movie))
        Assert.Equal({"test-b.swf"}, Main.livSwfFile.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).Where(Function(t) t = "test-b.swf"))
        Assert.Equal("test-b.swf", Main.livSwfFile.SelectedItems(0).Text)
    End Sub

    <Fact()> Public Sub ShadeFillsAControlAwayFromItsParentsCorner()
        Dim Shaded As New Panel With {.Location = New Point(60, 40), .Size = New Size(50, 30)}
        ' The panel has a location but no parent. The shade must run from red at its left edge to
        ' blue at its right, checked on the middle row, y 15 of 30, at the first and last columns.
        DrawShadeColor(Shaded, Color.Red, Color.Blue)
        Dim Shade As Bitmap = Shaded.BackgroundImage
        Assert.True(Shade.GetPixel(0, 15).R > Shade.GetPixel(0, 15).B)
        Assert.True(Shade.GetPixel(49, 15).B > Shade.GetPixel(49, 15).R)
    End Sub

    <Fact()> Public Sub FileThatIsNotAMovieIsShownAsInvalid()
        ' A GIF signature padded with 20 zero characters gives the reader bytes to examine but no
        ' movie signature. The form must stay open and report the file as invalid.
        File.WriteAllText(InFolder("test-x.swf"), "GIF89a" & New String(ChrW(0), 20))
        Press(Main, "Next >")
        SelectMovie("test-x.swf")
        Assert.Equal("Valid: False", Main.txtFileInfo.Lines(0))
        Assert.True(Main.Visible)
    End Sub

    ''' <summary>
    ''' With no saved pages, Next goes straight from the main page to the file page. Back returns to
    ''' the page that the stub's Next recorded as previous, and Back is off there because that
    ''' page's index is 0.
    ''' </summary>
    <Fact()> Public Sub NewDesktopSkipsSavedPagesAndBackReturnsToMain()
        Press(Main, "Next >")
        Assert.True(Main.wpfile.Visible)
        Press(Main, "< Back")
        Assert.True(Main.wpMain.Visible)
        Assert.False(ButtonEnabled(Main, "< Back"))
    End Sub

    ''' <summary>
    ''' Removing the middle one of three movies deletes its file and selects the one after it.
    ''' Removing that one, now the last, selects the first item.
    ''' </summary>
    <Fact()> Public Sub RemoveDeletesTheMovieAndSelectsTheNext()
        For Each Name As String In {"test-a.swf", "test-b.swf", "test-c.swf"}
            MakeSwf(Name, 100, 100, 12, Color.White)
        Next
        Press(Main, "Next >")
        SelectMovie("test-b.swf")
        Main.btnRemove.PerformClick()
        Assert.False(File.Exists(InFolder("test-b.swf")))
        Assert.Equal("test-c.swf", Main.livSwfFile.SelectedItems(0).Text)
        Main.btnRemove.PerformClick()
        Assert.Equal(Main.livSwfFile.Items(0).Text, Main.livSwfFile.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' The original-size choice made before Next does not survive. A compressed movie leaves only
    ''' stretch, with original size disabled and the alignment group hidden.
    ''' </summary>
    <Fact()> Public Sub CompressedMovieCanOnlyStretch()
        MakeCompressedSwf("test-z.swf")
        Press(Main, "Next >")
        SelectMovie("test-z.swf")
        Main.radOriginalSize.Checked = True
        Press(Main, "Next >")
        Assert.True(Main.radStretch.Checked)
        Assert.False(Main.radOriginalSize.Enabled)
        Assert.False(Main.grbAlign.Visible)
    End Sub

    <Fact()> Public Sub PictureWithoutPathIsRefused()
        MakeSwf("test-b.swf", 320, 240, 14, Color.Blue)
        ToBackgroundPage("test-b.swf", Stretch:=True)
        ' The background page starts with the colour read from the movie's header. Apply is
        ' allowed until a picture is asked for without a path.
        Assert.Equal(Color.Blue.ToArgb(), Main.lblColor.BackColor.ToArgb())
        Assert.True(ButtonEnabled(Main, "&Apply"))
        Main.chkPicture.Checked = True
        Assert.False(ButtonEnabled(Main, "&Apply"))
        ' Next with the picture box checked and no path shows the message box and stays on the
        ' background page.
        Dim Box As Form = WithModal(Sub() Press(Main, "Next >"), Sub(f) f.Close())
        Assert.Equal("Please insert a picture file.", MessageText(Box))
        Assert.True(Main.wpBackground.Visible)
    End Sub

    <Fact()> Public Sub ApplyWritesThePageAndSetsItAsWallpaper()
        MakeSwf("test-b.swf", 320, 240, 14, Color.Blue)
        Dim Picture As String = Path.Combine(Path.GetTempPath(), "test-pic.png")
        Using Image As New Bitmap(40, 30)
            Image.Save(Picture)
        End Using
        ' With original size and the alignment left at its default, the page places the movie at
        ' 320 by 240, centred in the cell.
        ToBackgroundPage("test-b.swf", Stretch:=False)
        Main.lblColor.BackColor = Color.Red
        Main.chkPicture.Checked = True
        Main.txtPicPath.Text = Picture
        Press(Main, "Next >")
        Main.radPicTile.Checked = True
        Dim Said As String = Apply()

        Dim Page As String = InFolder("test-b.htm")
        ' The page takes the movie's name with .htm and is handed over as FilePath joined with a
        ' literal backslash. The picture from the temp folder is copied beside the page and named
        ' by file name alone as the tiled background.
        Assert.Equal("Active Desktop wallpaper: " & FilePath & "\test-b.htm" & Environment.NewLine, Said)
        Dim Html As String = File.ReadAllText(Page)
        Assert.Contains("bgcolor=""#FF0000"" background=""test-pic.png""", Html)
        Assert.Contains("valign=""middle"" align=""center"">", Html)
        Assert.Contains("<embed width=""320"" height=""240""", Html)
        Assert.True(File.Exists(InFolder("test-pic.png")))
        ' The temp picture is removed here because the base class only cleans the FlashDesktop
        ' folder.
        File.Delete(Picture)
    End Sub

    <Fact()> Public Sub ApplyKeepsAPictureAlreadyBesideThePage()
        MakeSwf("test-b.swf", 320, 240, 14, Color.Blue)
        Dim Picture As String = InFolder("test-pic.png")
        Dim Bytes As Byte() = {137, 80, 78, 71, 13, 10, 26, 10, 1, 2, 3}
        ' A picture that is already in the folder is used where it is. Its bytes must be unchanged
        ' after Apply, and the page names it by file name.
        File.WriteAllBytes(Picture, Bytes)
        ToBackgroundPage("test-b.swf", Stretch:=True)
        Main.chkPicture.Checked = True
        Main.txtPicPath.Text = Picture
        Press(Main, "Next >")
        Apply()
        Assert.Equal(Bytes, File.ReadAllBytes(Picture))
        Assert.Contains("src=""test-pic.png""", File.ReadAllText(InFolder("test-b.htm")))
    End Sub

    <Fact()> Public Sub SavedDesktopIsListedAppliedAndRemoved()
        ' Two saved pages are written: one beside a movie of the same name, one with no movie.
        ' Only the first may be listed.
        MakeSwf("test-b.swf", 320, 240, 14, Color.Blue)
        File.WriteAllText(InFolder("test-b.htm"), "<html></html>")
        File.WriteAllText(InFolder("test-lone.htm"), "<html></html>")
        ' The files are written after the form was shown. The test visits the file page and comes
        ' back before it checks that the saved-desktop choice is enabled.
        Press(Main, "Next >")
        Press(Main, "< Back")
        Assert.True(Main.radUseDesktop.Enabled)
        Main.radUseDesktop.Checked = True
        Press(Main, "Next >")
        Assert.True(Main.wpHtm.Visible)
        Dim Listed As String() = Main.livHTM.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
        Assert.Contains("test-b.htm", Listed)
        Assert.DoesNotContain("test-lone.htm", Listed)
        ' Next stays off on the saved-page list. Selecting a page previews the movie of the same
        ' name.
        Assert.False(ButtonEnabled(Main, "Next >"))
        Main.livHTM.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "test-b.htm").Selected = True
        Application.DoEvents()
        Assert.EndsWith("test-b.swf", Main.AxShockwaveFlash1.Movie)

        ' Apply from this page hands over the saved page itself, and Remove then deletes that
        ' page's file.
        Assert.Equal("Active Desktop wallpaper: " & InFolder("test-b.htm") & Environment.NewLine, Apply())
        Main.btnHtmRemove.PerformClick()
        Assert.False(File.Exists(InFolder("test-b.htm")))
    End Sub

    <Fact()> Public Sub CancelQuitsTheProgram()
        ' Application.Run with no form pumps messages until the program leaves the loop. The timer
        ' presses Cancel on the first tick. Only if the loop is still running four ticks later
        ' does it set the flag and close the form itself.
        Dim OpenAfterCancel As Boolean
        Dim Ticks As Integer
        Dim Ticker As New Timer With {.Interval = 50}
        AddHandler Ticker.Tick, Sub()
                                    Ticks += 1
                                    If Ticks = 1 Then Press(Main, "&Cancel")
                                    If Ticks = 5 Then OpenAfterCancel = True : Main.Close()
                                End Sub
        Ticker.Start()
        Application.Run()
        Ticker.Dispose()
        Assert.False(OpenAfterCancel)
        Assert.True(Main.IsDisposed)
    End Sub
End Class
