Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ILLivFile As System.Windows.Forms.ImageList
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents AdvancedWizard1 As ScbSoftware.Windows.Forms.AdvancedWizard
    Friend WithEvents wpMain As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents radNewDesktop As System.Windows.Forms.RadioButton
    Friend WithEvents radUseDesktop As System.Windows.Forms.RadioButton
    Friend WithEvents wpHtm As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents btnHtmRemove As System.Windows.Forms.Button
    Friend WithEvents livHTM As System.Windows.Forms.ListView
    Friend WithEvents wpImgAlign As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents radPicCenter As System.Windows.Forms.RadioButton
    Friend WithEvents radPicTile As System.Windows.Forms.RadioButton
    Friend WithEvents radPicStretch As System.Windows.Forms.RadioButton
    Friend WithEvents wpBackground As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents chkPicture As System.Windows.Forms.CheckBox
    Friend WithEvents grbPicture As System.Windows.Forms.GroupBox
    Friend WithEvents txtPicPath As System.Windows.Forms.TextBox
    Friend WithEvents btnPicPath As System.Windows.Forms.Button
    Friend WithEvents grbColor As System.Windows.Forms.GroupBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents wpAppearance As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents grbAlign As System.Windows.Forms.GroupBox
    Friend WithEvents btnBottomCenter As System.Windows.Forms.Button
    Friend WithEvents btnMiddleCenter As System.Windows.Forms.Button
    Friend WithEvents btnTopCenter As System.Windows.Forms.Button
    Friend WithEvents btnMiddleLeft As System.Windows.Forms.Button
    Friend WithEvents btnBottomLeft As System.Windows.Forms.Button
    Friend WithEvents btnTopRight As System.Windows.Forms.Button
    Friend WithEvents btnMiddleRight As System.Windows.Forms.Button
    Friend WithEvents btnBottomRight As System.Windows.Forms.Button
    Friend WithEvents btnTopLeft As System.Windows.Forms.Button
    Friend WithEvents radStretch As System.Windows.Forms.RadioButton
    Friend WithEvents radOriginalSize As System.Windows.Forms.RadioButton
    Friend WithEvents wpfile As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents livSwfFile As System.Windows.Forms.ListView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtFileInfo As System.Windows.Forms.TextBox
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.ILLivFile = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.AdvancedWizard1 = New ScbSoftware.Windows.Forms.AdvancedWizard
        Me.wpHtm = New ScbSoftware.Windows.Forms.WizardPage
        Me.btnHtmRemove = New System.Windows.Forms.Button
        Me.livHTM = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.wpMain = New ScbSoftware.Windows.Forms.WizardPage
        Me.radNewDesktop = New System.Windows.Forms.RadioButton
        Me.radUseDesktop = New System.Windows.Forms.RadioButton
        Me.wpfile = New ScbSoftware.Windows.Forms.WizardPage
        Me.btnRemove = New System.Windows.Forms.Button
        Me.livSwfFile = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.btnAdd = New System.Windows.Forms.Button
        Me.wpAppearance = New ScbSoftware.Windows.Forms.WizardPage
        Me.grbAlign = New System.Windows.Forms.GroupBox
        Me.btnBottomCenter = New System.Windows.Forms.Button
        Me.btnMiddleCenter = New System.Windows.Forms.Button
        Me.btnTopCenter = New System.Windows.Forms.Button
        Me.btnMiddleLeft = New System.Windows.Forms.Button
        Me.btnBottomLeft = New System.Windows.Forms.Button
        Me.btnTopRight = New System.Windows.Forms.Button
        Me.btnMiddleRight = New System.Windows.Forms.Button
        Me.btnBottomRight = New System.Windows.Forms.Button
        Me.btnTopLeft = New System.Windows.Forms.Button
        Me.radStretch = New System.Windows.Forms.RadioButton
        Me.radOriginalSize = New System.Windows.Forms.RadioButton
        Me.wpBackground = New ScbSoftware.Windows.Forms.WizardPage
        Me.chkPicture = New System.Windows.Forms.CheckBox
        Me.grbPicture = New System.Windows.Forms.GroupBox
        Me.txtPicPath = New System.Windows.Forms.TextBox
        Me.btnPicPath = New System.Windows.Forms.Button
        Me.grbColor = New System.Windows.Forms.GroupBox
        Me.lblColor = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnColor = New System.Windows.Forms.Button
        Me.wpImgAlign = New ScbSoftware.Windows.Forms.WizardPage
        Me.radPicCenter = New System.Windows.Forms.RadioButton
        Me.radPicTile = New System.Windows.Forms.RadioButton
        Me.radPicStretch = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtFileInfo = New System.Windows.Forms.TextBox
        Me.AxShockwaveFlash1 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4.SuspendLayout()
        Me.AdvancedWizard1.SuspendLayout()
        Me.wpHtm.SuspendLayout()
        Me.wpMain.SuspendLayout()
        Me.wpfile.SuspendLayout()
        Me.wpAppearance.SuspendLayout()
        Me.grbAlign.SuspendLayout()
        Me.wpBackground.SuspendLayout()
        Me.grbPicture.SuspendLayout()
        Me.grbColor.SuspendLayout()
        Me.wpImgAlign.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ILLivFile
        '
        Me.ILLivFile.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILLivFile.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILLivFile.ImageStream = CType(resources.GetObject("ILLivFile.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILLivFile.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.AdvancedWizard1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(162, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(350, 311)
        Me.Panel4.TabIndex = 7
        '
        'AdvancedWizard1
        '
        Me.AdvancedWizard1.BackButtonEnabled = False
        Me.AdvancedWizard1.BackButtonText = "< Back"
        Me.AdvancedWizard1.ButtonLayout = ScbSoftware.Windows.Forms.ButtonLayoutKind.Standard
        Me.AdvancedWizard1.CancelButtonText = "&Cancel"
        Me.AdvancedWizard1.Controls.Add(Me.wpMain)
        Me.AdvancedWizard1.Controls.Add(Me.wpHtm)
        Me.AdvancedWizard1.Controls.Add(Me.wpfile)
        Me.AdvancedWizard1.Controls.Add(Me.wpAppearance)
        Me.AdvancedWizard1.Controls.Add(Me.wpBackground)
        Me.AdvancedWizard1.Controls.Add(Me.wpImgAlign)
        Me.AdvancedWizard1.CurrentPageIsFinishPage = False
        Me.AdvancedWizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvancedWizard1.FinishButton = True
        Me.AdvancedWizard1.FinishButtonEnabled = False
        Me.AdvancedWizard1.FinishButtonText = "&Apply"
        Me.AdvancedWizard1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AdvancedWizard1.HelpButton = False
        Me.AdvancedWizard1.HelpButtonText = "&Help"
        Me.AdvancedWizard1.Location = New System.Drawing.Point(0, 0)
        Me.AdvancedWizard1.Name = "AdvancedWizard1"
        Me.AdvancedWizard1.NextButtonEnabled = True
        Me.AdvancedWizard1.NextButtonText = "Next >"
        Me.AdvancedWizard1.ProcessKeys = False
        Me.AdvancedWizard1.Size = New System.Drawing.Size(350, 311)
        Me.AdvancedWizard1.TabIndex = 1
        Me.AdvancedWizard1.WizardPages.Add(Me.wpMain)
        Me.AdvancedWizard1.WizardPages.Add(Me.wpHtm)
        Me.AdvancedWizard1.WizardPages.Add(Me.wpfile)
        Me.AdvancedWizard1.WizardPages.Add(Me.wpAppearance)
        Me.AdvancedWizard1.WizardPages.Add(Me.wpBackground)
        Me.AdvancedWizard1.WizardPages.Add(Me.wpImgAlign)
        '
        'wpHtm
        '
        Me.wpHtm.BackColor = System.Drawing.Color.White
        Me.wpHtm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wpHtm.Controls.Add(Me.btnHtmRemove)
        Me.wpHtm.Controls.Add(Me.livHTM)
        Me.wpHtm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpHtm.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.wpHtm.Header = True
        Me.wpHtm.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.wpHtm.HeaderFont = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.wpHtm.HeaderImage = CType(resources.GetObject("wpHtm.HeaderImage"), System.Drawing.Image)
        Me.wpHtm.HeaderImageVisible = True
        Me.wpHtm.HeaderTitle = "Quanoren Flash Desktop"
        Me.wpHtm.Location = New System.Drawing.Point(0, 0)
        Me.wpHtm.Name = "wpHtm"
        Me.wpHtm.PreviousPage = 0
        Me.wpHtm.Size = New System.Drawing.Size(350, 271)
        Me.wpHtm.SubTitle = "Select a Flash Desktop."
        Me.wpHtm.SubTitleFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.wpHtm.TabIndex = 6
        '
        'btnHtmRemove
        '
        Me.btnHtmRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHtmRemove.Location = New System.Drawing.Point(248, 230)
        Me.btnHtmRemove.Name = "btnHtmRemove"
        Me.btnHtmRemove.Size = New System.Drawing.Size(79, 21)
        Me.btnHtmRemove.TabIndex = 3
        Me.btnHtmRemove.Text = "Remove"
        '
        'livHTM
        '
        Me.livHTM.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.livHTM.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livHTM.FullRowSelect = True
        Me.livHTM.HideSelection = False
        Me.livHTM.Location = New System.Drawing.Point(17, 82)
        Me.livHTM.Name = "livHTM"
        Me.livHTM.Size = New System.Drawing.Size(313, 139)
        Me.livHTM.SmallImageList = Me.ILLivFile
        Me.livHTM.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.livHTM.TabIndex = 1
        Me.livHTM.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 270
        '
        'wpMain
        '
        Me.wpMain.BackColor = System.Drawing.Color.White
        Me.wpMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wpMain.Controls.Add(Me.Label3)
        Me.wpMain.Controls.Add(Me.Label1)
        Me.wpMain.Controls.Add(Me.radNewDesktop)
        Me.wpMain.Controls.Add(Me.radUseDesktop)
        Me.wpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpMain.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.wpMain.Header = True
        Me.wpMain.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.wpMain.HeaderFont = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.wpMain.HeaderImage = CType(resources.GetObject("wpMain.HeaderImage"), System.Drawing.Image)
        Me.wpMain.HeaderImageVisible = True
        Me.wpMain.HeaderTitle = "Quanoren Flash Desktop"
        Me.wpMain.Location = New System.Drawing.Point(0, 0)
        Me.wpMain.Name = "wpMain"
        Me.wpMain.PreviousPage = 0
        Me.wpMain.Size = New System.Drawing.Size(350, 271)
        Me.wpMain.SubTitle = "Animate your desktop"
        Me.wpMain.SubTitleFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.wpMain.TabIndex = 5
        '
        'radNewDesktop
        '
        Me.radNewDesktop.Checked = True
        Me.radNewDesktop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radNewDesktop.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.radNewDesktop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radNewDesktop.Location = New System.Drawing.Point(29, 102)
        Me.radNewDesktop.Name = "radNewDesktop"
        Me.radNewDesktop.Size = New System.Drawing.Size(166, 16)
        Me.radNewDesktop.TabIndex = 2
        Me.radNewDesktop.TabStop = True
        Me.radNewDesktop.Text = "Create a new Flash Desktop"
        '
        'radUseDesktop
        '
        Me.radUseDesktop.Enabled = False
        Me.radUseDesktop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radUseDesktop.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.radUseDesktop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radUseDesktop.Location = New System.Drawing.Point(29, 180)
        Me.radUseDesktop.Name = "radUseDesktop"
        Me.radUseDesktop.Size = New System.Drawing.Size(219, 16)
        Me.radUseDesktop.TabIndex = 1
        Me.radUseDesktop.Text = "List and apply existent Flash Desktop"
        '
        'wpfile
        '
        Me.wpfile.BackColor = System.Drawing.Color.White
        Me.wpfile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wpfile.Controls.Add(Me.btnRemove)
        Me.wpfile.Controls.Add(Me.livSwfFile)
        Me.wpfile.Controls.Add(Me.btnAdd)
        Me.wpfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpfile.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.wpfile.Header = True
        Me.wpfile.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.wpfile.HeaderFont = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.wpfile.HeaderImage = CType(resources.GetObject("wpfile.HeaderImage"), System.Drawing.Image)
        Me.wpfile.HeaderImageVisible = True
        Me.wpfile.HeaderTitle = "Quanoren Flash Desktop"
        Me.wpfile.Location = New System.Drawing.Point(0, 0)
        Me.wpfile.Name = "wpfile"
        Me.wpfile.PreviousPage = 0
        Me.wpfile.Size = New System.Drawing.Size(350, 271)
        Me.wpfile.SubTitle = "Select a flash file."
        Me.wpfile.SubTitleFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.wpfile.TabIndex = 1
        '
        'btnRemove
        '
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemove.Location = New System.Drawing.Point(250, 224)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(79, 21)
        Me.btnRemove.TabIndex = 8
        Me.btnRemove.Text = "Remove"
        '
        'livSwfFile
        '
        Me.livSwfFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.livSwfFile.FullRowSelect = True
        Me.livSwfFile.HideSelection = False
        Me.livSwfFile.Location = New System.Drawing.Point(18, 81)
        Me.livSwfFile.MultiSelect = False
        Me.livSwfFile.Name = "livSwfFile"
        Me.livSwfFile.Size = New System.Drawing.Size(312, 133)
        Me.livSwfFile.SmallImageList = Me.ILLivFile
        Me.livSwfFile.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.livSwfFile.TabIndex = 7
        Me.livSwfFile.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 270
        '
        'btnAdd
        '
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdd.Location = New System.Drawing.Point(168, 224)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(79, 21)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "Add..."
        '
        'wpAppearance
        '
        Me.wpAppearance.BackColor = System.Drawing.Color.White
        Me.wpAppearance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wpAppearance.Controls.Add(Me.grbAlign)
        Me.wpAppearance.Controls.Add(Me.radStretch)
        Me.wpAppearance.Controls.Add(Me.radOriginalSize)
        Me.wpAppearance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpAppearance.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.wpAppearance.Header = True
        Me.wpAppearance.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.wpAppearance.HeaderFont = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.wpAppearance.HeaderImage = CType(resources.GetObject("wpAppearance.HeaderImage"), System.Drawing.Image)
        Me.wpAppearance.HeaderImageVisible = True
        Me.wpAppearance.HeaderTitle = "Quanoren Flash Desktop"
        Me.wpAppearance.Location = New System.Drawing.Point(0, 0)
        Me.wpAppearance.Name = "wpAppearance"
        Me.wpAppearance.PreviousPage = 0
        Me.wpAppearance.Size = New System.Drawing.Size(350, 271)
        Me.wpAppearance.SubTitle = "Select flash appearance on the desktop."
        Me.wpAppearance.SubTitleFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.wpAppearance.TabIndex = 2
        '
        'grbAlign
        '
        Me.grbAlign.Controls.Add(Me.btnBottomCenter)
        Me.grbAlign.Controls.Add(Me.btnMiddleCenter)
        Me.grbAlign.Controls.Add(Me.btnTopCenter)
        Me.grbAlign.Controls.Add(Me.btnMiddleLeft)
        Me.grbAlign.Controls.Add(Me.btnBottomLeft)
        Me.grbAlign.Controls.Add(Me.btnTopRight)
        Me.grbAlign.Controls.Add(Me.btnMiddleRight)
        Me.grbAlign.Controls.Add(Me.btnBottomRight)
        Me.grbAlign.Controls.Add(Me.btnTopLeft)
        Me.grbAlign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbAlign.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbAlign.Location = New System.Drawing.Point(40, 141)
        Me.grbAlign.Name = "grbAlign"
        Me.grbAlign.Size = New System.Drawing.Size(275, 104)
        Me.grbAlign.TabIndex = 5
        Me.grbAlign.TabStop = False
        Me.grbAlign.Text = "Align"
        Me.grbAlign.Visible = False
        '
        'btnBottomCenter
        '
        Me.btnBottomCenter.BackColor = System.Drawing.Color.Tan
        Me.btnBottomCenter.Location = New System.Drawing.Point(80, 74)
        Me.btnBottomCenter.Name = "btnBottomCenter"
        Me.btnBottomCenter.Size = New System.Drawing.Size(121, 22)
        Me.btnBottomCenter.TabIndex = 9
        '
        'btnMiddleCenter
        '
        Me.btnMiddleCenter.BackColor = System.Drawing.Color.Tan
        Me.btnMiddleCenter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMiddleCenter.Location = New System.Drawing.Point(80, 46)
        Me.btnMiddleCenter.Name = "btnMiddleCenter"
        Me.btnMiddleCenter.Size = New System.Drawing.Size(121, 22)
        Me.btnMiddleCenter.TabIndex = 8
        '
        'btnTopCenter
        '
        Me.btnTopCenter.BackColor = System.Drawing.Color.Tan
        Me.btnTopCenter.Location = New System.Drawing.Point(80, 19)
        Me.btnTopCenter.Name = "btnTopCenter"
        Me.btnTopCenter.Size = New System.Drawing.Size(121, 21)
        Me.btnTopCenter.TabIndex = 7
        '
        'btnMiddleLeft
        '
        Me.btnMiddleLeft.BackColor = System.Drawing.Color.Tan
        Me.btnMiddleLeft.Location = New System.Drawing.Point(16, 46)
        Me.btnMiddleLeft.Name = "btnMiddleLeft"
        Me.btnMiddleLeft.Size = New System.Drawing.Size(47, 22)
        Me.btnMiddleLeft.TabIndex = 6
        '
        'btnBottomLeft
        '
        Me.btnBottomLeft.BackColor = System.Drawing.Color.Tan
        Me.btnBottomLeft.Location = New System.Drawing.Point(16, 74)
        Me.btnBottomLeft.Name = "btnBottomLeft"
        Me.btnBottomLeft.Size = New System.Drawing.Size(47, 22)
        Me.btnBottomLeft.TabIndex = 5
        '
        'btnTopRight
        '
        Me.btnTopRight.BackColor = System.Drawing.Color.Tan
        Me.btnTopRight.Location = New System.Drawing.Point(216, 19)
        Me.btnTopRight.Name = "btnTopRight"
        Me.btnTopRight.Size = New System.Drawing.Size(47, 21)
        Me.btnTopRight.TabIndex = 4
        '
        'btnMiddleRight
        '
        Me.btnMiddleRight.BackColor = System.Drawing.Color.Tan
        Me.btnMiddleRight.Location = New System.Drawing.Point(216, 46)
        Me.btnMiddleRight.Name = "btnMiddleRight"
        Me.btnMiddleRight.Size = New System.Drawing.Size(47, 22)
        Me.btnMiddleRight.TabIndex = 3
        '
        'btnBottomRight
        '
        Me.btnBottomRight.BackColor = System.Drawing.Color.Tan
        Me.btnBottomRight.Location = New System.Drawing.Point(216, 74)
        Me.btnBottomRight.Name = "btnBottomRight"
        Me.btnBottomRight.Size = New System.Drawing.Size(47, 22)
        Me.btnBottomRight.TabIndex = 2
        '
        'btnTopLeft
        '
        Me.btnTopLeft.BackColor = System.Drawing.Color.Tan
        Me.btnTopLeft.Location = New System.Drawing.Point(16, 19)
        Me.btnTopLeft.Name = "btnTopLeft"
        Me.btnTopLeft.Size = New System.Drawing.Size(47, 21)
        Me.btnTopLeft.TabIndex = 0
        '
        'radStretch
        '
        Me.radStretch.Checked = True
        Me.radStretch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radStretch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radStretch.Location = New System.Drawing.Point(13, 82)
        Me.radStretch.Name = "radStretch"
        Me.radStretch.Size = New System.Drawing.Size(200, 22)
        Me.radStretch.TabIndex = 3
        Me.radStretch.TabStop = True
        Me.radStretch.Text = "Stretch and fit in with the desktop"
        '
        'radOriginalSize
        '
        Me.radOriginalSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radOriginalSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radOriginalSize.Location = New System.Drawing.Point(13, 115)
        Me.radOriginalSize.Name = "radOriginalSize"
        Me.radOriginalSize.Size = New System.Drawing.Size(127, 18)
        Me.radOriginalSize.TabIndex = 2
        Me.radOriginalSize.Text = "Keep its original size"
        '
        'wpBackground
        '
        Me.wpBackground.BackColor = System.Drawing.Color.White
        Me.wpBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wpBackground.Controls.Add(Me.chkPicture)
        Me.wpBackground.Controls.Add(Me.grbPicture)
        Me.wpBackground.Controls.Add(Me.grbColor)
        Me.wpBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpBackground.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.wpBackground.Header = True
        Me.wpBackground.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.wpBackground.HeaderFont = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.wpBackground.HeaderImage = CType(resources.GetObject("wpBackground.HeaderImage"), System.Drawing.Image)
        Me.wpBackground.HeaderImageVisible = True
        Me.wpBackground.HeaderTitle = "Quanoren Flash Desktop"
        Me.wpBackground.Location = New System.Drawing.Point(0, 0)
        Me.wpBackground.Name = "wpBackground"
        Me.wpBackground.PreviousPage = 0
        Me.wpBackground.Size = New System.Drawing.Size(350, 271)
        Me.wpBackground.SubTitle = "Select Background option."
        Me.wpBackground.SubTitleFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.wpBackground.TabIndex = 3
        '
        'chkPicture
        '
        Me.chkPicture.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPicture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPicture.Location = New System.Drawing.Point(26, 157)
        Me.chkPicture.Name = "chkPicture"
        Me.chkPicture.Size = New System.Drawing.Size(173, 22)
        Me.chkPicture.TabIndex = 11
        Me.chkPicture.Text = "Specify a picture as background"
        '
        'grbPicture
        '
        Me.grbPicture.Controls.Add(Me.txtPicPath)
        Me.grbPicture.Controls.Add(Me.btnPicPath)
        Me.grbPicture.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbPicture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbPicture.Location = New System.Drawing.Point(16, 160)
        Me.grbPicture.Name = "grbPicture"
        Me.grbPicture.Size = New System.Drawing.Size(318, 88)
        Me.grbPicture.TabIndex = 10
        Me.grbPicture.TabStop = False
        '
        'txtPicPath
        '
        Me.txtPicPath.Location = New System.Drawing.Point(10, 32)
        Me.txtPicPath.Name = "txtPicPath"
        Me.txtPicPath.Size = New System.Drawing.Size(294, 20)
        Me.txtPicPath.TabIndex = 3
        Me.txtPicPath.Text = ""
        '
        'btnPicPath
        '
        Me.btnPicPath.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPicPath.Location = New System.Drawing.Point(206, 58)
        Me.btnPicPath.Name = "btnPicPath"
        Me.btnPicPath.Size = New System.Drawing.Size(79, 21)
        Me.btnPicPath.TabIndex = 0
        Me.btnPicPath.Text = "Browse..."
        '
        'grbColor
        '
        Me.grbColor.Controls.Add(Me.lblColor)
        Me.grbColor.Controls.Add(Me.Label2)
        Me.grbColor.Controls.Add(Me.btnColor)
        Me.grbColor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbColor.Location = New System.Drawing.Point(16, 82)
        Me.grbColor.Name = "grbColor"
        Me.grbColor.Size = New System.Drawing.Size(318, 74)
        Me.grbColor.TabIndex = 9
        Me.grbColor.TabStop = False
        Me.grbColor.Text = "Specify single color as background"
        '
        'lblColor
        '
        Me.lblColor.BackColor = System.Drawing.Color.Transparent
        Me.lblColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColor.Location = New System.Drawing.Point(98, 36)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(68, 15)
        Me.lblColor.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Selected: "
        '
        'btnColor
        '
        Me.btnColor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnColor.Location = New System.Drawing.Point(206, 32)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(79, 21)
        Me.btnColor.TabIndex = 0
        Me.btnColor.Text = "Select..."
        '
        'wpImgAlign
        '
        Me.wpImgAlign.BackColor = System.Drawing.Color.White
        Me.wpImgAlign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.wpImgAlign.Controls.Add(Me.radPicCenter)
        Me.wpImgAlign.Controls.Add(Me.radPicTile)
        Me.wpImgAlign.Controls.Add(Me.radPicStretch)
        Me.wpImgAlign.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wpImgAlign.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wpImgAlign.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.wpImgAlign.Header = True
        Me.wpImgAlign.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.wpImgAlign.HeaderFont = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.wpImgAlign.HeaderImage = CType(resources.GetObject("wpImgAlign.HeaderImage"), System.Drawing.Image)
        Me.wpImgAlign.HeaderImageVisible = True
        Me.wpImgAlign.HeaderTitle = "Flash Desktop"
        Me.wpImgAlign.Location = New System.Drawing.Point(0, 0)
        Me.wpImgAlign.Name = "wpImgAlign"
        Me.wpImgAlign.PreviousPage = 0
        Me.wpImgAlign.Size = New System.Drawing.Size(350, 271)
        Me.wpImgAlign.SubTitle = "Select Background picture appearance."
        Me.wpImgAlign.SubTitleFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.wpImgAlign.TabIndex = 4
        '
        'radPicCenter
        '
        Me.radPicCenter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radPicCenter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radPicCenter.Location = New System.Drawing.Point(15, 182)
        Me.radPicCenter.Name = "radPicCenter"
        Me.radPicCenter.Size = New System.Drawing.Size(252, 22)
        Me.radPicCenter.TabIndex = 3
        Me.radPicCenter.Text = "Keep its original size and center on desktop."
        '
        'radPicTile
        '
        Me.radPicTile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radPicTile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radPicTile.Location = New System.Drawing.Point(15, 141)
        Me.radPicTile.Name = "radPicTile"
        Me.radPicTile.Size = New System.Drawing.Size(183, 22)
        Me.radPicTile.TabIndex = 2
        Me.radPicTile.Text = "Tile the picture on the desktop."
        '
        'radPicStretch
        '
        Me.radPicStretch.Checked = True
        Me.radPicStretch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radPicStretch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radPicStretch.Location = New System.Drawing.Point(15, 102)
        Me.radPicStretch.Name = "radPicStretch"
        Me.radPicStretch.Size = New System.Drawing.Size(202, 22)
        Me.radPicStretch.TabIndex = 1
        Me.radPicStretch.TabStop = True
        Me.radPicStretch.Text = "Stretch and fit in with the desktop."
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txtFileInfo)
        Me.Panel3.Controls.Add(Me.AxShockwaveFlash1)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.picAbout)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(162, 311)
        Me.Panel3.TabIndex = 6
        '
        'txtFileInfo
        '
        Me.txtFileInfo.BackColor = System.Drawing.Color.White
        Me.txtFileInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFileInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtFileInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileInfo.Location = New System.Drawing.Point(16, 160)
        Me.txtFileInfo.Multiline = True
        Me.txtFileInfo.Name = "txtFileInfo"
        Me.txtFileInfo.ReadOnly = True
        Me.txtFileInfo.Size = New System.Drawing.Size(128, 88)
        Me.txtFileInfo.TabIndex = 13
        Me.txtFileInfo.TabStop = False
        Me.txtFileInfo.Text = ""
        '
        'AxShockwaveFlash1
        '
        Me.AxShockwaveFlash1.ContainingControl = Me
        Me.AxShockwaveFlash1.Enabled = True
        Me.AxShockwaveFlash1.Location = New System.Drawing.Point(15, 19)
        Me.AxShockwaveFlash1.Name = "AxShockwaveFlash1"
        Me.AxShockwaveFlash1.OcxState = CType(resources.GetObject("AxShockwaveFlash1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash1.Size = New System.Drawing.Size(128, 82)
        Me.AxShockwaveFlash1.TabIndex = 10
        Me.AxShockwaveFlash1.TabStop = False
        Me.AxShockwaveFlash1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 11)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(146, 144)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        '
        'picAbout
        '
        Me.picAbout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(61, 257)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(32, 32)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAbout.TabIndex = 11
        Me.picAbout.TabStop = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(68, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(204, 28)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Build a new flash desktop file using default or your SWF file."
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(68, 203)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 28)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Apply a existent flash desktop file to your desktop."
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(512, 311)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quanoren Flash Desktop v2.0"
        Me.Panel4.ResumeLayout(False)
        Me.AdvancedWizard1.ResumeLayout(False)
        Me.wpHtm.ResumeLayout(False)
        Me.wpMain.ResumeLayout(False)
        Me.wpfile.ResumeLayout(False)
        Me.wpAppearance.ResumeLayout(False)
        Me.grbAlign.ResumeLayout(False)
        Me.wpBackground.ResumeLayout(False)
        Me.grbPicture.ResumeLayout(False)
        Me.grbColor.ResumeLayout(False)
        Me.wpImgAlign.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
