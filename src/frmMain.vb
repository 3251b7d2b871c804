' Runs a wizard that sets a Flash movie as the desktop, either by picking an existing htm page
' that has a same-named swf beside it in FilePath, or by choosing a swf, its size and alignment, a
' background colour and an optional picture, then writing a new page through WriteHTM. Each page
' change runs AdvancedWizard1_PageChanged, which fills the lists and sets which wizard buttons
' work. Selecting a list entry reads that movie's header into the shared oReadSWFHeader and
' previews it, and the later pages and Finish read from that object, so a movie must be selected
' on the file page before them. The resulting page is passed to SetFlashDesktop.
Imports System.IO
Imports System.Environment
Imports ScbSoftware.Windows.Forms

Public Class frmMain

    ''' <summary>
    ''' Created anew on each Finish for the selected swf; GetAlign writes into it, so it must exist
    ''' before GetAlign runs.
    ''' </summary>
    Private oWriteHTM As WriteHTM
    ''' <summary>
    ''' Header of the most recently previewed movie, replaced on every selection; the appearance and
    ''' background pages and Finish read its Compressed, BackColor, Width and Height.
    ''' </summary>
    Private oReadSWFHeader As ReadSWFHeader
    ''' <summary>
    ''' True until the file page has been filled once; after that, returning to the page keeps the
    ''' list as it is, including files added with btnAdd, instead of rereading the folder.
    ''' </summary>
    Private LoadSWFFile As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler AdvancedWizard1.Finish, AddressOf AdvancedWizard1_Finish
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If blnRegistered = True Then
            Me.Text = ainfo.Title & " " & ainfo.Version
        Else
            Me.Text = ainfo.Title & " " & ainfo.Version & " (Unregistered...)"
        End If
    End Sub

    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closing the main form ends the whole application, as Cancel does.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Deletes from disk the file behind the first selected entry, removes the entry, then selects
    ''' a neighbour so the list keeps a selection; an entry must be selected, and the remove buttons
    ''' are only enabled while one is.
    ''' </summary>
    Private Sub DelSelFile(ByVal FileList As ListView)
        File.Delete(FilePath & System.IO.Path.DirectorySeparatorChar & FileList.SelectedItems(0).Text) 'Delete the File...
        Dim intSelIndex As Int16 = FileList.SelectedItems(0).Index 'Save current selected item index...
        FileList.SelectedItems(0).Remove()

        If FileList.Items.Count <> 0 Then
            ' With four items and index 2 deleted, three remain and index 2, the old fourth, is
            ' selected; deleting index 3 leaves the index equal to the count of 3, so the top item
            ' is selected instead.
            If intSelIndex <> FileList.Items.Count Then
                FileList.Items.Item(intSelIndex).Selected = True 'Make current item index is selected..
            Else
                FileList.TopItem.Selected = True 'Clear the selected, Reset the select to the top item.
            End If
        Else
            ' The list is now empty, so the buttons that need a selection are disabled and the
            ' preview is cleared.
            LivFileSelIsNothing(FileList.Name)
        End If
    End Sub

    ''' <summary>
    ''' Puts the form in its nothing-selected state: disables the buttons tied to the named list,
    ''' then stops and hides the preview and clears the header text; a name matching neither list,
    ''' such as the empty string from PageChanged, only clears the preview.
    ''' </summary>
    Private Sub LivFileSelIsNothing(ByVal ListViewName As String)
        Select Case ListViewName
            Case "livHTM"
                AdvancedWizard1.FinishButtonEnabled = False
                btnHtmRemove.Enabled = False
            Case "livSwfFile"
                btnRemove.Enabled = False
                AdvancedWizard1.NextButtonEnabled = False
        End Select
        AxShockwaveFlash1.Stop() 'Clear the flash...
        AxShockwaveFlash1.Visible = False
        txtFileInfo.Text = "" 'Clear the File information...
    End Sub

    Private Sub btnHtmRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHtmRemove.Click
        DelSelFile(livHTM)
    End Sub

    Private Sub livHTM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles livHTM.SelectedIndexChanged
        If livHTM.SelectedItems.Count = 0 Then
            LivFileSelIsNothing(livHTM.Name)
            Exit Sub
        End If

        ' An htm entry is previewed through its same-named swf; the htm page lists only pages for
        ' which that swf existed when the list was filled.
        SWFInfoAndPreview(FilePath & System.IO.Path.DirectorySeparatorChar & System.IO.Path.GetFileNameWithoutExtension(livHTM.SelectedItems(0).Text) & ".swf")
        AdvancedWizard1.FinishButtonEnabled = True
        btnHtmRemove.Enabled = True
        livHTM.Focus()
    End Sub

    Private Sub livSwfFile_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles livSwfFile.SelectedIndexChanged
        If livSwfFile.SelectedItems.Count = 0 Then
            LivFileSelIsNothing(livSwfFile.Name)
            Exit Sub
        End If

        ' A selected movie is what enables Next, so the file page can't be left by Next without
        ' one.
        SWFInfoAndPreview(FilePath & System.IO.Path.DirectorySeparatorChar & livSwfFile.SelectedItems(0).Text)
        btnRemove.Enabled = True
        AdvancedWizard1.NextButtonEnabled = True
        livSwfFile.Focus()
    End Sub

    ''' <summary>
    ''' Reads the header of SWFFile into the shared oReadSWFHeader, shows its fields in txtFileInfo,
    ''' matches the preview background to the movie's colour and loads the movie into the Flash
    ''' control.
    ''' </summary>
    Private Sub SWFInfoAndPreview(ByVal SWFFile As String)
        oReadSWFHeader = New ReadSWFHeader(SWFFile)

        'Show the FileInfo...
        Dim myData(6) As String
        myData(0) = "Valid: " & oReadSWFHeader.Valid
        myData(1) = "Compressed: " & oReadSWFHeader.Compressed
        myData(2) = "Version: " & oReadSWFHeader.Version
        myData(3) = "Length(Byte): " & oReadSWFHeader.Size
        myData(4) = "Size(Pixels): " & oReadSWFHeader.Width & " * " & oReadSWFHeader.Height
        myData(5) = "FrameRate: " & oReadSWFHeader.FrameRate
        myData(6) = "FrameCount: " & oReadSWFHeader.FrameCount
        txtFileInfo.Lines = myData

        ' ToArgb puts alpha first and "X8" always prints eight hex digits, so dropping two leaves
        ' RRGGBB for the Flash control. For example, Color.Red gives FFFF0000, then FF0000.
        AxShockwaveFlash1.BGColor = oReadSWFHeader.BackColor.ToArgb().ToString("X8").Substring(2)

        ' The old movie is stopped before the new one is assigned; DoEvents then processes pending
        ' messages so the control can start showing it.
        AxShockwaveFlash1.Stop()
        AxShockwaveFlash1.Visible = True
        AxShockwaveFlash1.Refresh()
        AxShockwaveFlash1.Movie = SWFFile
        Application.DoEvents() 'Loading movie...
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenFileDialog1.Reset()
        OpenFileDialog1.InitialDirectory = GetFolderPath(SpecialFolder.MyComputer)
        OpenFileDialog1.Filter = "Flash File (*.SWF)|*.SWF"
        OpenFileDialog1.Multiselect = True
        ' Each picked file is copied into FilePath and listed in turn.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim Files As String() = OpenFileDialog1.FileNames() 'Retrieve the list of selected files.
            For Each File As String In Files
                Dim FileName As String = System.IO.Path.GetFileName(File)
                ' A file of the same name in FilePath is replaced. The movie is read whole first, so
                ' one picked from FilePath itself stays whole.
                IO.File.WriteAllBytes(FilePath & System.IO.Path.DirectorySeparatorChar & FileName, IO.File.ReadAllBytes(File))
                ' The entry of a replaced file goes, so the list names each file once.
                For Each Listed As ListViewItem In livSwfFile.Items
                    If String.Compare(Listed.Text, FileName, True) = 0 Then Listed.Remove() : Exit For
                Next
                ' Marking the new entry Selected raises livSwfFile_SelectedIndexChanged, which
                ' previews it and enables Next.
                livSwfFile.Items.Add(FileName, 0).Selected = True
                livSwfFile.SelectedItems(0).Focused = True
            Next
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        DelSelFile(livSwfFile)
    End Sub

    Private Sub picAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAbout.Click
        Dim frm As New frmHelpAndContact
        frm.ShowDialog()
    End Sub

    Private Sub radOriginalSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radOriginalSize.CheckedChanged
        ' Alignment only matters when the movie keeps its own size, so the alignment group is
        ' shown only then.
        grbAlign.Visible = radOriginalSize.Checked
    End Sub

    ''' <summary>
    ''' The nine alignment buttons act as one choice: the clicked one is drawn Flat and the rest
    ''' Standard, and GetAlign later finds the choice by that Flat style. The loop sets FlatStyle by
    ''' late binding, so every control in grbAlign needs that property.
    ''' </summary>
    Private Sub AlignButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottomCenter.Click, btnMiddleCenter.Click, btnTopCenter.Click, btnMiddleLeft.Click, btnBottomLeft.Click, btnTopRight.Click, btnMiddleRight.Click, btnBottomRight.Click, btnTopLeft.Click
        For Each chil As Object In grbAlign.Controls 'Reset the decoration...
            chil.FlatStyle = FlatStyle.Standard
        Next
        sender.FlatStyle = FlatStyle.Flat 'Selected
    End Sub

    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            lblColor.BackColor = ColorDialog1.Color
            ' For an opaque colour, where alpha is FF, the hex form has eight digits and dropping
            ' two leaves RRGGBB, as in SWFInfoAndPreview.
            AxShockwaveFlash1.BGColor = ColorDialog1.Color.ToArgb().ToString("X").Substring(2)
        End If
    End Sub

    Private Sub btnPicPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicPath.Click
        OpenFileDialog1.Reset()
        OpenFileDialog1.InitialDirectory = GetFolderPath(SpecialFolder.MyPictures)
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "Image Files (*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG|All Files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtPicPath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub chkPicture_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPicture.CheckedChanged
        ' Next and Finish are always set opposite: with a picture the wizard goes on by Next,
        ' without one this page can finish.
        grbPicture.Enabled = chkPicture.Checked
        AdvancedWizard1.NextButtonEnabled = chkPicture.Checked
        AdvancedWizard1.FinishButtonEnabled = Not chkPicture.Checked
    End Sub

    ''' <summary>
    ''' radUseDesktop is enabled once FilePath holds at least one htm page with a same-named swf;
    ''' nothing here disables it again.
    ''' </summary>
    Private Sub AdvancedWizard1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvancedWizard1.Load
        AdvancedWizard1.FinishButtonEnabled = False
        For Each HtmFile As String In Directory.GetFiles(FilePath, "*.htm")
            'Is there > 0 htm file have a SWF file is the same name... (in the current directory) 
            If File.Exists(FilePath & System.IO.Path.DirectorySeparatorChar & System.IO.Path.GetFileNameWithoutExtension(HtmFile) & ".swf") Then
                radUseDesktop.Enabled = True
                Exit For
            End If
        Next
    End Sub

    Private Sub AdvancedWizard1_Next(ByVal sender As System.Object, ByVal e As ScbSoftware.Windows.Forms.WizardEventArgs) Handles AdvancedWizard1.Next
        ' On page 0 a new desktop skips the htm page and goes straight to the file page (2). Next
        ' on page 4 is enabled only while chkPicture is checked, so this check requires a picture
        ' path before leaving that page.
        Select Case e.CurrentTabIndex
            Case 0 'MainForm
                If radNewDesktop.Checked Then
                    e.NewTabIndex = 2
                End If
            Case 4 'Backgroundform
                If txtPicPath.Text = "" Then
                    MessageBox.Show("Please insert a picture file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.AllowPageChange = False
                End If
        End Select
    End Sub

    Private Sub AdvancedWizard1_PageChanged(ByVal sender As System.Object, ByVal e As ScbSoftware.Windows.Forms.PageChangedEventArgs) Handles AdvancedWizard1.PageChanged
        ' Finish works on the htm page (1) and on page 4 and beyond. Example: TabIndex 3 gives
        ' False Or False, so pages 0, 2 and 3 must use Next.
        AdvancedWizard1.FinishButtonEnabled = ((e.TabIndex >= 4) Or (e.TabIndex = 1))
        Select Case e.TabIndex
            Case 0 'MainForm
                ' Rerunning the htm check lets radUseDesktop become enabled after files were
                ' added; the empty name only clears the preview.
                AdvancedWizard1_Load(sender, e)
                LivFileSelIsNothing("")
            Case 1 'HtmForm
                ' Finish uses this flag to take the existing-page path.
                AdvancedWizard1.CurrentPageIsFinishPage = True
                livHTM.Items.Clear()
                ' Only htm pages with a swf of the same base name beside them are listed, by the
                ' same test as AdvancedWizard1_Load.
                Dim Files() As String = Directory.GetFiles(FilePath, "*.htm")
                For i As Int16 = 0 To Files.Length - 1
                    If File.Exists(FilePath & System.IO.Path.DirectorySeparatorChar & System.IO.Path.GetFileNameWithoutExtension(Files(i)) & ".swf") Then livHTM.Items.Add(System.IO.Path.GetFileName(Files(i)), 1)
                Next
                If livHTM.Items.Count <> 0 Then
                    livHTM.TopItem.Selected = True
                Else
                    LivFileSelIsNothing(livHTM.Name)
                End If

            Case 2 'FileForm
                If LoadSWFFile = True Then
                    livSwfFile.Items.Clear()
                    Dim strFiles() As String = Directory.GetFiles(FilePath, "*.swf")
                    For i As Int16 = 0 To strFiles.Length - 1
                        livSwfFile.Items.Add(System.IO.Path.GetFileName(strFiles(i)), 0)
                    Next
                    If livSwfFile.Items.Count <> 0 Then
                        livSwfFile.TopItem.Selected = True
                    Else
                        LivFileSelIsNothing(livSwfFile.Name)
                    End If
                    LoadSWFFile = False
                End If
                ' Called directly so that every visit re-previews the current selection, or clears
                ' the preview when none, which also restores Next.
                livSwfFile_SelectedIndexChanged(sender, e)

            Case 3 'Appearanceform
                ' Original size is offered only for uncompressed movies; when it is unavailable
                ' Stretch is forced on.
                radOriginalSize.Enabled = Not (oReadSWFHeader.Compressed)
                If radOriginalSize.Enabled = False Then
                    radStretch.Checked = True
                End If
                grbAlign.Visible = radOriginalSize.Checked

            Case 4 'BackgroundForm
                ' Applies the picture checkbox state, which overrides the Finish setting made
                ' above: with a picture chosen, Next leads on and Finish is off.
                chkPicture_CheckedChanged(sender, e)
                ' The background colour starts as the movie's own, from the header read when it
                ' was selected.
                lblColor.BackColor = oReadSWFHeader.BackColor

        End Select
    End Sub

    ''' <summary>
    ''' Sets the page alignment from the Flat button in grbAlign, matched by control name; if no
    ''' button is Flat, SetFlashAlign is not set here.
    ''' </summary>
    Private Sub GetAlign()
        For Each chil As Object In grbAlign.Controls
            If chil.FlatStyle = FlatStyle.Flat Then
                Select Case chil.Name.ToString
                    Case "btnTopLeft"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.TopLeft
                    Case "btnMiddleLeft"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.MiddleLeft
                    Case "btnBottomLeft"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.BottomLeft
                    Case "btnTopCenter"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.TopCenter
                    Case "btnMiddleCenter"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.MiddleCenter
                    Case "btnBottomCenter"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.BottomCenter
                    Case "btnTopRight"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.TopRight
                    Case "btnMiddleRight"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.MiddleRight
                    Case "btnBottomRight"
                        oWriteHTM.SetFlashAlign = WriteHTM.FlashAlign.BottomRight
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' On the htm page the selected page is applied as it is; on the background and picture pages a
    ''' page is written for the selected movie first.
    ''' </summary>
    Private Sub AdvancedWizard1_Finish(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Finish on the htm page is enabled only together with a selection there, so an entry is
        ' expected.
        If AdvancedWizard1.CurrentPageIsFinishPage Then 'HtmForm
            SetFlashDesktop(FilePath & System.IO.Path.DirectorySeparatorChar & livHTM.SelectedItems(0).Text)
            Exit Sub
        End If

        ' A fresh writer per Finish, so settings made on an earlier one don't carry over.
        oWriteHTM = New WriteHTM(FilePath & System.IO.Path.DirectorySeparatorChar & livSwfFile.SelectedItems(0).Text)
        If radStretch.Checked Then
            oWriteHTM.SetFlashWidth = "100%"
            oWriteHTM.SetFlashHeight = "100%"
        Else
            ' Original size takes the header's pixel size, and only in this branch does alignment
            ' apply.
            oWriteHTM.SetFlashWidth = oReadSWFHeader.Width
            oWriteHTM.SetFlashHeight = oReadSWFHeader.Height
            GetAlign()
        End If
        ' Converted as in btnColor_Click.
        oWriteHTM.SetFlashBgcolor = lblColor.BackColor.ToArgb().ToString("X").Substring(2)

        If chkPicture.Checked Then
            ' The page names the picture without a folder, so a copy goes beside it. The picture is
            ' read whole first, so one that already is that copy stays whole.
            File.WriteAllBytes(FilePath & System.IO.Path.DirectorySeparatorChar & System.IO.Path.GetFileName(txtPicPath.Text), File.ReadAllBytes(txtPicPath.Text))
            If radPicStretch.Checked Then
                oWriteHTM.SetImageAppearance(txtPicPath.Text) = WriteHTM.Appearance.Stretch
            ElseIf radPicTile.Checked Then
                oWriteHTM.SetImageAppearance(txtPicPath.Text) = WriteHTM.Appearance.Tile
            Else
                oWriteHTM.SetImageAppearance(txtPicPath.Text) = WriteHTM.Appearance.Center
            End If
        End If

        ' WriteHtm returns the written page's name; an empty name skips SetFlashDesktop and leaves
        ' the desktop as it was.
        Dim HtmFileName As String = oWriteHTM.WriteHtm()
        If HtmFileName <> "" Then SetFlashDesktop(HtmFileName)
    End Sub

    Private Sub AdvancedWizard1_Cancel(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvancedWizard1.Cancel
        ' Cancel quits the whole application rather than just closing the wizard.
        Application.Exit()
    End Sub

End Class
