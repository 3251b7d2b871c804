' Builds an HTML page that shows a Flash movie, optionally over a background picture, and saves it
' in the folder given by FilePath. The constructor records the movie path, the write-only
' properties fill two HtmOption values with ready-made attribute text, and WriteHtm copies that
' text into fixed markup and returns the saved path. Options must be set before WriteHtm is
' called; any left unset are written as empty attribute values.
Imports System.IO

Public Class WriteHTM

    ''' <summary>
    ''' The valign, align and bgImage fields carry a whole attribute with its leading space and
    ''' quotes, pasted straight into a tag; the others carry only a value.
    ''' </summary>
    Private Structure HtmOption
        Public bgcolor As String
        Public valign As String
        Public align As String
        Public width As String
        Public height As String
        Public FileName As String
        Public bgImage As String
    End Structure
    Public Enum Appearance
        Stretch = 0
        Tile = 1
        Center = 2
    End Enum
    Public Enum FlashAlign
        TopLeft = 0
        MiddleLeft = 1
        BottomLeft = 2
        TopCenter = 3
        MiddleCenter = 4
        BottomCenter = 5
        TopRight = 6
        MiddleRight = 7
        BottomRight = 8
    End Enum


    ''' <summary>
    ''' One value describes the movie layer, the other the picture layer; the picture fields stay
    ''' empty unless SetImageAppearance is set.
    ''' </summary>
    Dim oFlashOption As HtmOption
    Dim oImageOption As HtmOption

    Sub New(ByVal FlashFileName As String)
        Me.SetFlashFileName = FlashFileName
    End Sub

    Private WriteOnly Property SetFlashFileName() As String
        Set(ByVal Value As String)
            oFlashOption.FileName = Value
        End Set
    End Property
    Public WriteOnly Property SetFlashHeight() As String
        Set(ByVal Value As String)
            oFlashOption.height = Value
        End Set
    End Property
    Public WriteOnly Property SetFlashWidth() As String
        Set(ByVal Value As String)
            oFlashOption.width = Value
        End Set
    End Property
    Public WriteOnly Property SetFlashBgcolor() As String
        Set(ByVal Value As String)
            ' Callers pass only hex digits, since "#" is added here: "FF0000" becomes "#FF0000".
            oFlashOption.bgcolor = "#" & Value
        End Set
    End Property
    Public WriteOnly Property SetFlashAlign() As FlashAlign
        Set(ByVal Value As FlashAlign)
            ' Each of the nine members yields one pair, such as valign="middle" and align="center"
            ' for MiddleCenter, placed in the table cell that holds the movie.
            oFlashOption.valign = " valign="""
            oFlashOption.align = " align="""
            Select Case Value
                Case Is = FlashAlign.TopLeft
                    oFlashOption.valign = oFlashOption.valign & "top"""
                    oFlashOption.align = oFlashOption.align & "left"""
                Case Is = FlashAlign.MiddleLeft
                    oFlashOption.valign = oFlashOption.valign & "middle"""
                    oFlashOption.align = oFlashOption.align & "left"""
                Case Is = FlashAlign.BottomLeft
                    oFlashOption.valign = oFlashOption.valign & "bottom"""
                    oFlashOption.align = oFlashOption.align & "left"""
                Case Is = FlashAlign.TopCenter
                    oFlashOption.valign = oFlashOption.valign & "top"""
                    oFlashOption.align = oFlashOption.align & "center"""
                Case Is = FlashAlign.MiddleCenter
                    oFlashOption.valign = oFlashOption.valign & "middle"""
                    oFlashOption.align = oFlashOption.align & "center"""
                Case Is = FlashAlign.BottomCenter
                    oFlashOption.valign = oFlashOption.valign & "bottom"""
                    oFlashOption.align = oFlashOption.align & "center"""
                Case Is = FlashAlign.TopRight
                    oFlashOption.valign = oFlashOption.valign & "top"""
                    oFlashOption.align = oFlashOption.align & "right"""
                Case Is = FlashAlign.MiddleRight
                    oFlashOption.valign = oFlashOption.valign & "middle"""
                    oFlashOption.align = oFlashOption.align & "right"""
                Case Is = FlashAlign.BottomRight
                    oFlashOption.valign = oFlashOption.valign & "bottom"""
                    oFlashOption.align = oFlashOption.align & "right"""
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Set as SetImageAppearance(path) = value. Only the file name is kept because the page uses a
    ''' relative src, resolved against the page's own folder. Fields from an earlier call are not
    ''' cleared, so setting Tile and then Stretch keeps the background attribute.
    ''' </summary>
    Public WriteOnly Property SetImageAppearance(ByVal ImgFileName As String) As Appearance
        Set(ByVal Value As Appearance)
            oImageOption.FileName = Path.GetFileName(ImgFileName)
            Select Case Value
                Case Is = Appearance.Stretch
                    oImageOption.width = "100%"
                    oImageOption.height = "100%"
                Case Is = Appearance.Tile
                    ' A filled bgImage puts the picture in the body's background attribute and
                    ' makes WriteHtm skip the separate picture layer.
                    oImageOption.bgImage = " background=""" & oImageOption.FileName & """"
                Case Is = Appearance.Center
                    ' Loaded once and disposed, so the picture file is not left locked.
                    Using Picture As System.Drawing.Image = System.Drawing.Image.FromFile(ImgFileName)
                        ' The pixel size, stored as text, lets the centred cell show the picture
                        ' unscaled.
                        oImageOption.width = Picture.Width
                        oImageOption.height = Picture.Height
                    End Using
                    oImageOption.valign = " valign=""middle"""
                    oImageOption.align = " align=""center"""
            End Select
        End Set
    End Property

    Public Function WriteHtm() As String
        ' For a movie at D:\movies\intro.swf this is intro.htm inside FilePath; an existing file
        ' of that name is overwritten.
        Dim FileName As String = FilePath & "\" & System.IO.Path.GetFileNameWithoutExtension(oFlashOption.FileName) & ".htm"
        ' The writer is created outside Try, so a failure to open the file reaches the caller
        ' instead of the message box.
        Dim htmWriter As New StreamWriter(FileName, False)
        Try
            htmWriter.WriteLine("<html>")
            htmWriter.WriteLine("<head>")
            htmWriter.WriteLine("<title>quanoren Flash Desktop</title>")
            htmWriter.WriteLine("</head>")
            htmWriter.WriteLine("<body leftmargin=""0"" topmargin=""0"" rightmargin=""0"" bottommargin=""0"" LANGUAGE=""javascript"" bgcolor=""" & oFlashOption.bgcolor & """" & oImageOption.bgImage & " >")
            'write background image
            If oImageOption.bgImage = "" And oImageOption.FileName <> "" Then
                htmWriter.WriteLine("")
                htmWriter.WriteLine("<div style=""position:absolute; width:100%; height:100%; z-index:-2; left:0; top:0"">")
                htmWriter.WriteLine("<table border=""0"" width=""100%"" height=""100%"">")
                htmWriter.WriteLine("  <tr>")
                htmWriter.WriteLine("    <td width=""100%"" height=""100%""" & oImageOption.valign & oImageOption.align & ">")
                htmWriter.WriteLine("      <IMG width=""" & oImageOption.width & """ height=""" & oImageOption.height & """ left=""0"" top=""0"" src=""" & oImageOption.FileName & """>")
                htmWriter.WriteLine("      </IMG>")
                htmWriter.WriteLine("    </td>")
                htmWriter.WriteLine("  </tr>")
                htmWriter.WriteLine("</table>")
                htmWriter.WriteLine("</div>")
            End If
            'write forehead flash
            htmWriter.WriteLine("")
            ' z-index -1 keeps the movie above the picture layer at -2; both layers fill the
            ' window from the top-left corner.
            htmWriter.WriteLine("<div style=""position:absolute; width:100%; height:100%; z-index:-1; left:0; top:0"">")
            htmWriter.WriteLine("<table border=""0"" width=""100%"" height=""100%"">")
            htmWriter.WriteLine("  <tr>")
            htmWriter.WriteLine("    <td width=""100%"" height=""100%""" & oFlashOption.valign & oFlashOption.align & ">")
            ' wmode transparent lets the picture layer show through transparent parts of the
            ' movie; src is only the file name, resolved like the picture's.
            htmWriter.WriteLine("      <embed width=""" & oFlashOption.width & """ height=""" & oFlashOption.height & """ bgcolor=""#000000"" play=""true"" wmode=""transparent"" quality=""high"" src=""" & Path.GetFileName(oFlashOption.FileName) & """>")
            htmWriter.WriteLine("      </embed>")
            htmWriter.WriteLine("    </td>")
            htmWriter.WriteLine("  </tr>")
            htmWriter.WriteLine("</table>")
            htmWriter.WriteLine("</div>")
            'end tags
            htmWriter.WriteLine("")
            htmWriter.WriteLine("</body>")
            htmWriter.WriteLine("</html>")
            Application.DoEvents()
            ' Finally runs before the return completes, so the writer is closed and its text
            ' flushed before the caller gets the path.
            Return FileName
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            htmWriter.Close()
        End Try
        ' Reached only after an error was shown, so an empty string tells the caller no page was
        ' written.
        Return ""
    End Function
End Class
