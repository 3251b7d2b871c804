' Reads the fixed header at the start of a Flash movie file into public fields as soon as an
' instance is constructed. New passes the path to loadswf, which makes one forward pass through a
' BinaryReader: signature, file size, stage rectangle, frame rate, frame count, then three colour
' bytes. Fields it never reaches keep their defaults. Errors from opening or reading the file
' reach the caller of New.
Imports System.IO
Public Class ReadSWFHeader

    Public Valid As Boolean
    Public Compressed As Boolean
    ''' <summary>
    ''' Holds the version byte as decimal text, so a byte of 6 becomes "6".
    ''' </summary>
    Public Version As String
    Public Size As Long
    Public Width As Integer
    Public Height As Integer
    Public FrameRate As Short
    Public FrameCount As Integer
    Public BackColor As Color

    Public Sub New(ByVal filename As String)
        loadswf(filename)
    End Sub

    Private Sub loadswf(ByVal filename As String)
        ' Using closes the file also when a short file ends a read early.
        Using fs As New System.IO.FileStream(filename, FileMode.Open)
            Dim sr As New System.IO.BinaryReader(fs)
            Dim x As Byte, Fsize As String, RectBits As String, RectHex As String, y As Byte
            Dim z As Byte, sig As String
            sig = New String(sr.ReadChars(3))

            If sig <> "FWS" And sig <> "CWS" Then
                fs.Close()
                sr.Close()

                Return
            End If

            Valid = True

            ' A compressed body is not inflated here, so only Valid, Compressed and a white
            ' BackColor are set; the size, rectangle and frame fields stay at their defaults.
            If sig.Substring(0, 1) = "C" Then
                Compressed = True
                'file is compressed
                BackColor = Color.FromArgb(&HFF, &HFF, &HFF)

                fs.Close()
                sr.Close()
                Return
            Else
                Version = sr.ReadByte()
                ' The four size bytes come least significant first; prepending each byte's hex
                ' digits puts them in normal order, so bytes 10 27 00 00 give "00002710", which
                ' parses as 10000.
                Fsize = ""
                For x = 0 To 3
                    z = sr.ReadByte
                    Fsize = z.ToString("X2") & Fsize
                Next

                Size = Int64.Parse(Fsize, System.Globalization.NumberStyles.HexNumber)
                z = sr.ReadByte
                RectBits = z.ToString("X2")
                RectHex = ""

                ' The first rectangle byte, as two hex digits, picks how many more bytes to read
                ' and at which hex-digit offsets Width and Height are cut. For "50", bytes 0F A0
                ' 01 2C 00 give "0FA0012C00"; digits 0 to 3 are "0FA0" (4000) and digits 5 to 8
                ' are "12C0" (4800), so Width is 400 and Height 480. A byte matching no case
                ' leaves both at 0 and reads no rectangle bytes.
                Select Case RectBits
                    Case "50"
                        For x = 0 To 4
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next
                        ' Int64 divided by 10 is a Double, rounded to a whole number when stored
                        ' in the Integer field.
                        Width = Int64.Parse(RectHex.Substring(0, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Height = Int64.Parse(RectHex.Substring(5, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                    Case "58"
                        For x = 0 To 5
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next

                        ' Here Width starts one hex digit in and is divided by 40 while Height is
                        ' still divided by 10; the "68", "78" and "88" cases use the same
                        ' divisors.
                        Width = Int64.Parse(RectHex.Substring(1, 4), System.Globalization.NumberStyles.HexNumber) / 40
                        Height = Int64.Parse(RectHex.Substring(6, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                    Case "60"
                        For x = 0 To 5
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next

                        Width = Int64.Parse(RectHex.Substring(1, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Height = Int64.Parse(RectHex.Substring(7, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                    Case "68"
                        For x = 0 To 6
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next
                        Width = Int64.Parse(RectHex.Substring(2, 4), System.Globalization.NumberStyles.HexNumber) / 40
                        Height = Int64.Parse(RectHex.Substring(8, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                    Case "70"
                        For x = 0 To 6
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next
                        Width = Int64.Parse(RectHex.Substring(2, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Height = Int64.Parse(RectHex.Substring(9, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                    Case "78"
                        For x = 0 To 7
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next
                        Width = Int64.Parse(RectHex.Substring(3, 4), System.Globalization.NumberStyles.HexNumber) / 40
                        Height = Int64.Parse(RectHex.Substring(10, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                    Case "80"
                        For x = 0 To 7
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next
                        Width = Int64.Parse(RectHex.Substring(3, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Height = Int64.Parse(RectHex.Substring(11, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                    Case "88"
                        For x = 0 To 8
                            z = sr.ReadByte
                            RectHex = RectHex & z.ToString("X2")
                        Next
                        Width = Int64.Parse(RectHex.Substring(2, 6), System.Globalization.NumberStyles.HexNumber) / 40
                        Height = Int64.Parse(RectHex.Substring(12, 4), System.Globalization.NumberStyles.HexNumber) / 10
                        Exit Select
                End Select

                ' The discarded byte is the one just before the frame-rate byte, so FrameRate
                ' holds only the single byte after it.
                x = sr.ReadByte
                'added this so that it moves the proper number of
                'steps through the bytes

                FrameRate = sr.ReadByte()

                ' The two frame-count bytes are also least significant first: bytes 2C 01 become
                ' "012C", so FrameCount is 300.
                sig = ""
                For y = 0 To 1
                    z = sr.ReadByte
                    sig = z.ToString("X2") & sig
                Next
                FrameCount = Int64.Parse(sig, System.Globalization.NumberStyles.HexNumber)
                ' Two bytes are skipped; the next three, read into z, y and x, become the red,
                ' green and blue of BackColor.
                x = sr.ReadByte
                x = sr.ReadByte
                z = sr.ReadByte
                y = sr.ReadByte
                x = sr.ReadByte

                BackColor = Color.FromArgb(z, y, x)

                fs.Close()
                sr.Close()
            End If
        End Using
    End Sub
End Class
