''' <summary>
''' The rules beneath the file page and Apply: reading a movie's header and writing the page.
''' </summary>
Public Class PageTests
    Inherits ProgramTest

    ''' <summary>
    ''' MakeSwf writes each side in twips, pixels times 20, into Bits bits. 550 becomes 11000, which
    ''' needs 14 bits, and 100 becomes 2000, which needs 11. Each case therefore uses a field one
    ''' bit wider than, or exactly as wide as, its larger side needs.
    ''' </summary>
    <Theory()>
    <InlineData(15, 550, 400)>
    <InlineData(11, 100, 80)>
    Public Sub ReadsUncompressedHeader(ByVal Bits As Integer, ByVal Width As Integer, ByVal Height As Integer)
        Dim Header As New ReadSWFHeader(MakeSwf("test-h.swf", Width, Height, Bits, Color.FromArgb(18, 52, 86), Rate:=30, Frames:=300))
        Assert.True(Header.Valid)
        Assert.False(Header.Compressed)
        Assert.Equal("6", Header.Version)
        ' MakeSwf writes 8 plus the body length into the header. That is the whole file's length,
        ' so Size must equal what the file system reports.
        Assert.Equal(New FileInfo(InFolder("test-h.swf")).Length, Header.Size)
        Assert.Equal(Width, Header.Width)
        Assert.Equal(Height, Header.Height)
        Assert.Equal(30, Header.FrameRate)
        Assert.Equal(300, Header.FrameCount)
        Assert.Equal(Color.FromArgb(18, 52, 86), Header.BackColor)
    End Sub

    <Fact()> Public Sub CompressedHeaderIsValidOnWhiteAndOtherFilesAreNot()
        Dim Compressed As New ReadSWFHeader(MakeCompressedSwf("test-z.swf"))
        Assert.True(Compressed.Valid)
        Assert.True(Compressed.Compressed)
        ' Color.White is a named colour, and Color equality also compares whether a colour is
        ' named, so only the ARGB values are compared here.
        Assert.Equal(Color.White.ToArgb(), Compressed.BackColor.ToArgb())

        Dim Other As String = InFolder("test-x.swf")
        ' The file has the .swf name but not a movie's signature. It must read as invalid and
        ' leave the size at zero.
        File.WriteAllText(Other, "GIF89a and more")
        Dim NotMovie As New ReadSWFHeader(Other)
        Assert.False(NotMovie.Valid)
        Assert.Equal(0, NotMovie.Width)
    End Sub

    ''' <summary>
    ''' WriteHtm returns the page path joined with a literal backslash. The file is then read back
    ''' through InFolder, which joins with the platform's separator.
    ''' </summary>
    Private Shared Function Write(ByVal Page As WriteHTM) As String
        Dim Written As String = Page.WriteHtm()
        Assert.Equal(FilePath & "\test-m.htm", Written)
        Return File.ReadAllText(InFolder("test-m.htm"))
    End Function

    <Fact()> Public Sub PageStretchesOrPlacesTheMovie()
        ' With 100% sizes and no picture, the movie fills the cell and no IMG tag may appear. The
        ' NewLine and six spaces pin the exact layout that the page is written in.
        Dim Stretched As New WriteHTM("test-m.swf") With {.SetFlashWidth = "100%", .SetFlashHeight = "100%", .SetFlashBgcolor = "00FF00"}
        Dim Html As String = Write(Stretched)
        Assert.Contains("bgcolor=""#00FF00"" >", Html)
        Assert.Contains("<td width=""100%"" height=""100%"">" & Environment.NewLine & "      <embed width=""100%"" height=""100%""", Html)
        Assert.Contains("src=""test-m.swf""", Html)
        Assert.DoesNotContain("<IMG", Html)

        ' A fixed size with BottomLeft puts the alignment on the cell as valign bottom and align
        ' left.
        Dim Placed As New WriteHTM("test-m.swf") With {.SetFlashWidth = "320", .SetFlashHeight = "240", .SetFlashAlign = WriteHTM.FlashAlign.BottomLeft}
        Html = Write(Placed)
        Assert.Contains("<td width=""100%"" height=""100%"" valign=""bottom"" align=""left"">", Html)
        Assert.Contains("<embed width=""320"" height=""240""", Html)
    End Sub

    ''' <summary>
    ''' Attribute arguments must be constants, so the Center case uses vbCrLf, and the last assert
    ''' swaps it for Environment.NewLine. Stretch gives a full-size IMG at 0,0, Tile a background
    ''' attribute on the body tag, and Center an IMG at the bitmap's own 40 by 30 pixels.
    ''' </summary>
    <Theory()>
    <InlineData(WriteHTM.Appearance.Stretch, "<IMG width=""100%"" height=""100%"" left=""0"" top=""0"" src=""test-p.png"">", "")>
    <InlineData(WriteHTM.Appearance.Tile, "", " background=""test-p.png""")>
    <InlineData(WriteHTM.Appearance.Center, "valign=""middle"" align=""center"">" & vbCrLf & "      <IMG width=""40"" height=""30""", "")>
    Public Sub PageShowsThePictureAsChosen(ByVal Shown As WriteHTM.Appearance, ByVal Image As String, ByVal Background As String)
        Dim Picture As String = Path.Combine(Path.GetTempPath(), "test-p.png")
        Using Blank As New Bitmap(40, 30)
            Blank.Save(Picture)
        End Using
        Dim Page As New WriteHTM("test-m.swf") With {.SetFlashBgcolor = "000000"}
        Page.SetImageAppearance(Picture) = Shown
        Dim Html As String = Write(Page)
        ' The picture is deleted before the asserts, so a failing assert cannot leave it in the
        ' temp folder, which the base class does not clean.
        File.Delete(Picture)
        Assert.Contains("bgcolor=""#000000""" & Background & " >", Html)
        If Image = "" Then Assert.DoesNotContain("<IMG", Html) Else Assert.Contains(Image.Replace(vbCrLf, Environment.NewLine), Html)
    End Sub
End Class
