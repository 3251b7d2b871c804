Imports System.Reflection
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: puts back the trial and registration values and the FlashDesktop folder as the
''' test found them, and drives the forms as a user would.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Const TrialKey As String = "Software\Microsoft\Windows\CurrentVersion\Internet Settings"
    Protected Shared ReadOnly RegisterKey As String = "Software\" & ainfo.Company & "\Quanoren Flash Desktop"
    Private Shared ReadOnly Values As String(,) = {{TrialKey, "yfdTimes"}, {TrialKey, "yfdExpire"}, {RegisterKey, "UserName"}, {RegisterKey, "Code"}}
    Private ReadOnly Saved(3) As Object
    Private ReadOnly RegisterKeyExisted As Boolean = Registry.CurrentUser.OpenSubKey(RegisterKey) IsNot Nothing
    Private ReadOnly FolderExisted As Boolean = Directory.Exists(Application.StartupPath & "\FlashDesktop")
    Private ReadOnly FilesFound As String() = Directory.GetFiles(FilePath)

    Public Sub New()
        For i As Integer = 0 To 3
            Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(Values(i, 0))
            If Key IsNot Nothing Then Saved(i) = Key.GetValue(Values(i, 1))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For i As Integer = 0 To 3
            Dim Key As RegistryKey = Registry.CurrentUser.CreateSubKey(Values(i, 0))
            If Saved(i) Is Nothing Then Key.DeleteValue(Values(i, 1), False) Else Key.SetValue(Values(i, 1), Saved(i))
        Next
        If Not RegisterKeyExisted Then Registry.CurrentUser.DeleteSubKeyTree(RegisterKey)
        For Each Name As String In Directory.GetFiles(FilePath)
            If Array.IndexOf(FilesFound, Name) < 0 Then File.Delete(Name)
        Next
        If Not FolderExisted Then Directory.Delete(FilePath)
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToArray()
            Open.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Stores the launch count as the trial stores it: each digit's code moved up by 5.
    ''' </summary>
    Protected Shared Sub StoreLaunches(ByVal Count As Integer, Optional ByVal Expired As Boolean = False)
        Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(TrialKey, True)
        Key.SetValue("yfdTimes", New String(CStr(Count).Select(Function(c) ChrW(AscW(c) + 5)).ToArray()))
        If Expired Then Key.SetValue("yfdExpire", 1) Else Key.DeleteValue("yfdExpire", False)
    End Sub

    ''' <summary>
    ''' Opens the registration key again, as the next start of the program does.
    ''' </summary>
    Protected Shared Sub ReadRegistrationAsAtStart()
        GetType(MyClsRegister).GetField("ObjRK", BindingFlags.NonPublic Or BindingFlags.Static) _
            .SetValue(Nothing, Registry.CurrentUser.OpenSubKey(RegisterKey))
    End Sub

    Protected Shared Sub Click(ByVal Link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(Link, {New LinkLabelLinkClickedEventArgs(Link.Links(0))})
    End Sub

    Protected Shared Sub Click(ByVal Picture As PictureBox)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Picture, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Presses a button of the wizard's button row; a button that is off or hidden does nothing.
    ''' </summary>
    Protected Shared Sub Press(ByVal Main As frmMain, ByVal Text As String)
        WizardButton(Main, Text).PerformClick()
    End Sub

    Protected Shared Function ButtonEnabled(ByVal Main As frmMain, ByVal Text As String) As Boolean
        Return WizardButton(Main, Text).Enabled
    End Function

    Private Shared Function WizardButton(ByVal Main As frmMain, ByVal Text As String) As Button
        Dim Row As Control = Main.AdvancedWizard1.Controls.OfType(Of FlowLayoutPanel)().Single()
        Return Row.Controls.OfType(Of Button)().Single(Function(b) b.Text = Text)
    End Function

    ''' <summary>
    ''' Runs Action, which waits in a message loop; the first window that it opens is handed to
    ''' Answer, which closes it.
    ''' Returns that window, or Nothing when none opened.
    ''' </summary>
    Protected Shared Function WithModal(ByVal Action As Action, ByVal Answer As Action(Of Form)) As Form
        Dim Before As Form() = Application.OpenForms.Cast(Of Form).ToArray()
        Dim Opened As Form = Nothing
        Dim Ticker As New Timer With {.Interval = 50}
        AddHandler Ticker.Tick, Sub()
                                    Opened = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Array.IndexOf(Before, f) < 0 And f.Visible)
                                    If Opened Is Nothing Then Exit Sub
                                    Ticker.Stop()
                                    Answer(Opened)
                                End Sub
        Ticker.Start()
        Action()
        Ticker.Dispose()
        Return Opened
    End Function

    Protected Shared Function MessageText(ByVal Box As Form) As String
        Return Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)
    End Function

    ''' <summary>
    ''' The full name of a file in the program's FlashDesktop folder.
    ''' </summary>
    Protected Shared Function InFolder(ByVal Name As String) As String
        Return FilePath & Path.DirectorySeparatorChar & Name
    End Function

    ''' <summary>
    ''' Writes an uncompressed movie header with the given stage size, rectangle bit width, frame rate,
    ''' frame count and background colour, then a show-frame and an end tag.
    ''' </summary>
    Protected Shared Function MakeSwf(ByVal Name As String, ByVal Width As Integer, ByVal Height As Integer, ByVal Bits As Integer, _
                                      ByVal Back As Color, Optional ByVal Rate As Byte = 24, Optional ByVal Frames As Short = 1) As String
        Dim Rect As String = Convert.ToString(Bits, 2).PadLeft(5, "0"c)
        For Each Value As Integer In {0, Width * 20, 0, Height * 20}
            Rect &= Convert.ToString(Value, 2).PadLeft(Bits, "0"c)
        Next
        Rect = Rect.PadRight(((Rect.Length + 7) \ 8) * 8, "0"c)
        Dim Body As New List(Of Byte)
        For i As Integer = 0 To Rect.Length - 1 Step 8
            Body.Add(Convert.ToByte(Rect.Substring(i, 8), 2))
        Next
        Body.AddRange({0, Rate})
        Body.AddRange(BitConverter.GetBytes(Frames))
        Body.AddRange({&H43, &H2, Back.R, Back.G, Back.B, &H40, 0, 0, 0})
        Dim Movie As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("FWS"))
        Movie.Add(6)
        Movie.AddRange(BitConverter.GetBytes(8 + Body.Count))
        Movie.AddRange(Body)
        Dim FullName As String = InFolder(Name)
        File.WriteAllBytes(FullName, Movie.ToArray())
        Return FullName
    End Function

    Protected Shared Function MakeCompressedSwf(ByVal Name As String) As String
        Dim FullName As String = InFolder(Name)
        File.WriteAllBytes(FullName, {AscW("C"c), AscW("W"c), AscW("S"c), 6, 20, 0, 0, 0, &H78, &H9C, 3, 0})
        Return FullName
    End Function
End Class
