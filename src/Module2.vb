' Holds shared helpers for registration and trial limits. MyClsRegister reads a name and a code
' from the current user's registry key, splits the code into four five-character groups and
' accepts it only when the last group equals MyClsEncrypt's output for the other groups plus the
' first four version characters; blnRegistered carries the answer to the startup code.
' MyClsExpired keeps a use counter, shifted by Encode and Decode, plus an expiry flag under the
' Internet Settings key, and DelExprie removes both once registered. DrawShadeColor is a separate
' painting helper.
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Drawing

Module Module2

    Public ainfo As New MyclsAssemblyInfo
    Public blnRegistered As Boolean

    ''' <summary>
    ''' Paints a left-to-right gradient (angle 0) over the control's full size into a new 24-bit
    ''' bitmap and sets it as the background image; a control with zero width or height makes the
    ''' Bitmap constructor throw.
    ''' </summary>
    Public Sub DrawShadeColor(ByVal controlName As Control, ByVal startColor As Color, ByVal endColor As Color)

        Dim myRect As New Rectangle(0, 0, controlName.Width, controlName.Height)
        Dim myBitMap As New System.Drawing.Bitmap(myRect.Width, myRect.Height, Imaging.PixelFormat.Format24bppRgb)
        Dim linGrBrush As New System.Drawing.Drawing2D.LinearGradientBrush( _
        myRect, startColor, endColor, 0.0!, _
        True)
        Dim myGraphics As Graphics

        myGraphics = Graphics.FromImage(myBitMap)
        myGraphics.FillRectangle(linGrBrush, myRect)
        ' The graphics object and brush are released here, but the bitmap is not, because the
        ' control keeps drawing it.
        myGraphics.Dispose()
        linGrBrush.Dispose()

        controlName.BackgroundImage = myBitMap

    End Sub

    ''' <summary>
    ''' Shifts each character code up by Depth, wrapping past 255 by subtracting 255; with Depth 5,
    ''' "3" (code 51) becomes code 56, "8". Depth 0 means 40 and values above 254 are capped, and
    ''' since Depth is ByRef those replacements write back to a caller's variable.
    ''' </summary>
    Private Function Encode(ByRef Data As String, Optional ByRef Depth As Short = 0) As String
        Dim result As String = ""
        Dim Offset As Short
        Dim Ptr As Short
        Dim letter As String
        For Ptr = 1 To Len(Data)
            letter = Mid(Data, Ptr, 1)
            Offset = Asc(letter)
            If Depth = 0 Then : Depth = 40 : End If
            If Depth > 254 Then : Depth = 254 : End If
            Offset = Offset + Depth
            If Offset > 255 Then : Offset = Offset - 255 : End If
            letter = Chr(Offset)
            result = result & letter
        Next
        Return result
    End Function

    ' 解码例程
    Private Function Decode(ByRef Data As String, Optional ByRef Depth As Short = 0) As String
        Dim result As String = ""
        Dim Offset As Short
        Dim Ptr As Short
        Dim letter As String
        For Ptr = 1 To Len(Data)
            letter = Mid(Data, Ptr, 1)
            Offset = Asc(letter)
            If Depth = 0 Then : Depth = 40 : End If
            If Depth > 254 Then : Depth = 254 : End If
            ' Reverses Encode: subtracting Depth and adding 255 back when the result drops below
            ' zero restores the original code for the same Depth.
            Offset = Offset - Depth
            If Offset < 0 Then : Offset = Offset + 255 : End If
            letter = Chr(Offset)
            result = result & letter
        Next
        Return result
    End Function

#Region "注册与过期检查"
    Public Class MyClsRegister
        ''' <summary>
        ''' Opened read-only once, when the class is first used; if the key is absent this is
        ''' Nothing and the getters below fall into their Catch and return an empty string.
        ''' </summary>
        Private Shared ObjRK As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey _
        ("Software\" & ainfo.Company & "\Quanoren Flash Desktop")

        Public Shared Function GetRegCodeValue() As String
            Try
                GetRegCodeValue = ObjRK.GetValue("Code")
            Catch
                GetRegCodeValue = ""
            End Try
        End Function

        Public Shared Function GetRegName() As String
            Try
                GetRegName = ObjRK.GetValue("UserName")
            Catch
                GetRegName = ""
            End Try
        End Function

        ''' <summary>
        ''' Sets blnRegistered instead of returning a value; the name is only checked for being
        ''' non-empty and does not enter the code check.
        ''' </summary>
        Public Shared Sub Registered()
            Dim strRegName As String = GetRegName()
            Dim strRegCode As String = GetRegCodeValue()

            ' A missing registry value comes back as Nothing, which VB string comparison treats as
            ' equal to an empty string, so it also fails here.
            If strRegCode = "" Or strRegName = "" Then blnRegistered = False : Exit Sub

            Dim user1, user2, pass1, pass2 As String
            Try
                ' The code needs at least 23 characters: groups at 0-4, 6-10, 12-16 and 18-22,
                ' with the characters at 5, 11 and 17 skipped; a shorter code throws and is
                ' rejected.
                user1 = strRegCode.Substring(0, 5)
                user2 = strRegCode.Substring(6, 5)
                pass1 = strRegCode.Substring(12, 5)
                pass2 = strRegCode.Substring(18, 5)
            Catch
                blnRegistered = False : Exit Sub
            End Try

            ' The key passed to MyClsEncrypt is both user groups plus the first four characters of
            ' the version, so a code matches only while those version characters stay the same.
            If pass2 <> GetRegisterCode(user1 + user2 + ainfo.Version.Substring(0, 4), pass1) Then
                blnRegistered = False : Exit Sub
            End If
            blnRegistered = True
        End Sub

        ' 得到注册码
        Private Shared Function GetRegisterCode(ByVal strCodeWord As String, ByVal strValue As String) As String
            Dim ent As New MyClsEncrypt(strCodeWord)
            Return ent.Encrypt(strValue + "A").ToUpper
        End Function

        ''' <summary>
        ''' Removes the trial counter and expiry flag written by MyClsExpired; each delete has its
        ''' own Try so an absent value does not stop the other.
        ''' </summary>
        Public Shared Sub DelExprie()
            Dim sk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey _
            ("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True)
            Try : sk.DeleteValue("yfdTimes") : Catch : End Try
            Try : sk.DeleteValue("yfdExpire") : Catch : End Try
            sk.Close()
        End Sub
    End Class

    Public Class MyClsEncrypt
        Private LCW, LS2E, LAM, MP As Integer
        Private Matrix, mov1, mov2 As String
        Private CodeWord, CWL, EncryptedString, EncryptedLetter As String
        ''' <summary>
        ''' Rows are stored from index 1 up to the matrix length; index 0 is not used.
        ''' </summary>
        Private strCryptMatrix(97) As String

        Public Sub New(ByVal strCodeWord As String)
            ' The key is the MD5 of the given word plus a fixed suffix, written as the decimal
            ' values of its 16 bytes run together, so it contains only digits, each of which
            ' appears in Matrix.
            CodeWord = EncryptCode(strCodeWord + "QuanorenFlashDesktop")
            'Matrix Definition
            Matrix = "8x3p5BeabcdfghijklmnoqrstuvwyzACDEFGHIJKLMNOPQRSTUVWXYZ1246790"
            Dim i, k As Integer
            i = 1
            LAM = Len(Matrix)
            strCryptMatrix(1) = Matrix
            ' Each row is the previous one rotated left by one character, so row k starts with the
            ' k-th matrix character and every row holds each character once.
            For k = 2 To LAM
                mov1 = Left(strCryptMatrix(i), 1)
                mov2 = Right(strCryptMatrix(i), LAM - 1)
                strCryptMatrix(k) = mov2 + mov1
                i = i + 1
            Next k
        End Sub

        Private Function EncryptCode(ByVal strEncrypted As String) As String
            Dim strResult As String = ""
            Dim hash As MD5CryptoServiceProvider
            Dim enc As New System.Text.UTF8Encoding()
            hash = New MD5CryptoServiceProvider
            Dim hashvalue As Byte() = hash.ComputeHash(enc.GetBytes(strEncrypted))
            Dim oneByte As Byte
            ' Bytes are appended as unpadded decimal numbers, e.g. 7 then 200 gives "7200", so the
            ' result is 16 to 48 digits long.
            For Each oneByte In hashvalue
                strResult = strResult & oneByte
            Next
            Return (strResult)
        End Function

        ''' <summary>
        ''' For each input character, the current key digit is looked up in the column given by that
        ''' character's matrix position, and the first character of the matching row is emitted; key
        ''' digits are used in turn, wrapping back to the first.
        ''' </summary>
        Public Function Encrypt(ByVal strEncrypted As String) As String
            Dim EncryptString As String = ""
            Try
                Dim RawString As String = CStr(strEncrypted)
                Dim PtrRAW, PtrCodeWord, i As Integer

                LS2E = strEncrypted.Length
                LCW = CodeWord.Length
                EncryptedLetter = ""
                EncryptedString = ""
                ' read string and build the Matrix Offset...
                PtrCodeWord = 1
                ' Stops at length minus one, so the final input character is never encrypted.
                For PtrRAW = 1 To LS2E - 1
                    mov1 = Mid(RawString, PtrRAW, 1)
                    ' A character not in Matrix gives 0, and Mid then throws on a start of 0, so
                    ' the Catch returns an empty string.
                    MP = InStr(1, Matrix, mov1)             ' the MatrixPointer
                    CWL = Mid(CodeWord, PtrCodeWord, 1)     ' Codeword Letter
                    For i = 1 To LAM
                        ' Example: input "x" is at position 2; with key digit "3", row 2 is the
                        ' matrix rotated once and has "3" at position 2, so the output is that
                        ' row's first character, "x".
                        If Mid(strCryptMatrix(i), MP, 1) = CWL Then
                            EncryptedLetter = Left(strCryptMatrix(i), 1)
                            EncryptedString = EncryptedString + EncryptedLetter
                            Exit For
                        End If
                    Next i
                    PtrCodeWord = PtrCodeWord + 1
                    If PtrCodeWord > LCW Then PtrCodeWord = 1
                Next PtrRAW
                ' return the Encrypted String
                EncryptString = EncryptedString
                Encrypt = EncryptString
            Catch
                Encrypt = ""
            End Try
        End Function
    End Class

    Public Class MyClsExpired
        ''' <summary>
        ''' Shared and starting at 0, so if the stored counter is missing or unreadable, counting
        ''' continues from the value held in this process.
        ''' </summary>
        Private Shared usedTimes As Byte

        ''' <summary>
        ''' Each call that does not report expiry counts one use, so it belongs once per launch;
        ''' remainTimes reads the count it leaves.
        ''' </summary>
        Public Shared Function IsExpired(ByVal MaxTimes As Byte) As Boolean
            Dim sk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey _
            ("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True)
            Try
                ' A stored flag of 1 means expiry was already recorded, and the counter is not
                ' read again.
                If sk.GetValue("yfdExpire", 0) = 1 Then Return True
            Catch
            End Try

            Try
                Dim tmp As String = sk.GetValue("yfdTimes")
                ' The counter is stored as decimal text shifted with Depth 5; a missing value
                ' decodes to an empty string, which fails the Byte conversion and leaves usedTimes
                ' unchanged.
                usedTimes = Decode(tmp, 5)
            Catch ex As Exception
            End Try

            ' Reaching the limit sets the flag, so later launches stop at the check above even if
            ' the counter is removed.
            If usedTimes >= MaxTimes Then : sk.SetValue("yfdExpire", 1) : Return True
            Else
                usedTimes += 1
                sk.SetValue("yfdTimes", Encode(CStr(usedTimes), 5))
                Return False
            End If

        End Function

        ''' <summary>
        ''' Relies on IsExpired having run first in this process: after the first launch with limit
        ''' 15 it gives 14. A negative difference overflows Byte, and the Catch leaves the default
        ''' 0.
        ''' </summary>
        Public Shared Function remainTimes(ByVal MaxTimes As Byte) As Byte
            Try
                remainTimes = MaxTimes - usedTimes
            Catch ex As Exception
            End Try
        End Function

    End Class

#End Region

End Module
