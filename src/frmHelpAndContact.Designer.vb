<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpAndContact
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grbVersion As System.Windows.Forms.GroupBox
    Friend WithEvents llOK As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSoftInfo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents llHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents llWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents llContact As System.Windows.Forms.LinkLabel
    Friend WithEvents llRegister As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents llPurchase As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmHelpAndContact))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.llPurchase = New System.Windows.Forms.LinkLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.llHelp = New System.Windows.Forms.LinkLabel
        Me.llContact = New System.Windows.Forms.LinkLabel
        Me.llWebsite = New System.Windows.Forms.LinkLabel
        Me.llRegister = New System.Windows.Forms.LinkLabel
        Me.llOK = New System.Windows.Forms.LinkLabel
        Me.grbVersion = New System.Windows.Forms.GroupBox
        Me.lblSoftInfo = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grbVersion.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.llPurchase)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.llOK)
        Me.Panel1.Controls.Add(Me.grbVersion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 335)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(127, 45)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(202, 4)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 11
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(69, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(125, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 22)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Quanoren Flash Desktop"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llPurchase
        '
        Me.llPurchase.AutoSize = True
        Me.llPurchase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.llPurchase.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llPurchase.LinkColor = System.Drawing.Color.RoyalBlue
        Me.llPurchase.Location = New System.Drawing.Point(277, 310)
        Me.llPurchase.Name = "llPurchase"
        Me.llPurchase.Size = New System.Drawing.Size(62, 18)
        Me.llPurchase.TabIndex = 7
        Me.llPurchase.TabStop = True
        Me.llPurchase.Text = "Buy Now"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.llHelp)
        Me.GroupBox1.Controls.Add(Me.llContact)
        Me.GroupBox1.Controls.Add(Me.llWebsite)
        Me.GroupBox1.Controls.Add(Me.llRegister)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(27, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(364, 159)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(17, 119)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(17, 86)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(17, 53)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'llHelp
        '
        Me.llHelp.AutoSize = True
        Me.llHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.llHelp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llHelp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.llHelp.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llHelp.LinkColor = System.Drawing.SystemColors.Desktop
        Me.llHelp.Location = New System.Drawing.Point(50, 25)
        Me.llHelp.Name = "llHelp"
        Me.llHelp.Size = New System.Drawing.Size(87, 17)
        Me.llHelp.TabIndex = 3
        Me.llHelp.TabStop = True
        Me.llHelp.Text = "Software Help"
        '
        'llContact
        '
        Me.llContact.AutoSize = True
        Me.llContact.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.llContact.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llContact.ForeColor = System.Drawing.SystemColors.Desktop
        Me.llContact.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.llContact.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llContact.LinkColor = System.Drawing.SystemColors.Desktop
        Me.llContact.Location = New System.Drawing.Point(50, 91)
        Me.llContact.Name = "llContact"
        Me.llContact.Size = New System.Drawing.Size(113, 17)
        Me.llContact.TabIndex = 5
        Me.llContact.TabStop = True
        Me.llContact.Text = "Contact Supporter"
        '
        'llWebsite
        '
        Me.llWebsite.AutoSize = True
        Me.llWebsite.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.llWebsite.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llWebsite.ForeColor = System.Drawing.SystemColors.Desktop
        Me.llWebsite.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.llWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llWebsite.LinkColor = System.Drawing.SystemColors.Desktop
        Me.llWebsite.Location = New System.Drawing.Point(50, 58)
        Me.llWebsite.Name = "llWebsite"
        Me.llWebsite.Size = New System.Drawing.Size(136, 17)
        Me.llWebsite.TabIndex = 4
        Me.llWebsite.TabStop = True
        Me.llWebsite.Text = "Quanoren Inc. Website"
        '
        'llRegister
        '
        Me.llRegister.AutoSize = True
        Me.llRegister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.llRegister.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llRegister.ForeColor = System.Drawing.SystemColors.Desktop
        Me.llRegister.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.llRegister.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llRegister.LinkColor = System.Drawing.SystemColors.Desktop
        Me.llRegister.Location = New System.Drawing.Point(50, 124)
        Me.llRegister.Name = "llRegister"
        Me.llRegister.Size = New System.Drawing.Size(140, 17)
        Me.llRegister.TabIndex = 6
        Me.llRegister.TabStop = True
        Me.llRegister.Text = "Enter registration code"
        '
        'llOK
        '
        Me.llOK.AutoSize = True
        Me.llOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.llOK.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llOK.LinkColor = System.Drawing.Color.RoyalBlue
        Me.llOK.Location = New System.Drawing.Point(360, 310)
        Me.llOK.Name = "llOK"
        Me.llOK.Size = New System.Drawing.Size(25, 18)
        Me.llOK.TabIndex = 8
        Me.llOK.TabStop = True
        Me.llOK.Text = "OK"
        '
        'grbVersion
        '
        Me.grbVersion.Controls.Add(Me.lblSoftInfo)
        Me.grbVersion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbVersion.Location = New System.Drawing.Point(28, 62)
        Me.grbVersion.Name = "grbVersion"
        Me.grbVersion.Size = New System.Drawing.Size(362, 81)
        Me.grbVersion.TabIndex = 1
        Me.grbVersion.TabStop = False
        '
        'lblSoftInfo
        '
        Me.lblSoftInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSoftInfo.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSoftInfo.Location = New System.Drawing.Point(3, 17)
        Me.lblSoftInfo.Name = "lblSoftInfo"
        Me.lblSoftInfo.Size = New System.Drawing.Size(356, 61)
        Me.lblSoftInfo.TabIndex = 1
        Me.lblSoftInfo.Text = "Label2"
        Me.lblSoftInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmHelpAndContact
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(420, 335)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHelpAndContact"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help And Contact"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grbVersion.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
