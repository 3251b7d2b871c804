<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrailTip
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRegTip As System.Windows.Forms.Label
    Friend WithEvents lblDayLeft As System.Windows.Forms.Label
    Friend WithEvents llPurchase As System.Windows.Forms.LinkLabel
    Friend WithEvents llContinue As System.Windows.Forms.LinkLabel
    Friend WithEvents llExit As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTrailTip))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRegTip = New System.Windows.Forms.Label
        Me.lblDayLeft = New System.Windows.Forms.Label
        Me.llPurchase = New System.Windows.Forms.LinkLabel
        Me.llContinue = New System.Windows.Forms.LinkLabel
        Me.llExit = New System.Windows.Forms.LinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(86, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Quanoren Flash Desktop"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRegTip
        '
        Me.lblRegTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegTip.Location = New System.Drawing.Point(26, 77)
        Me.lblRegTip.Name = "lblRegTip"
        Me.lblRegTip.Size = New System.Drawing.Size(268, 44)
        Me.lblRegTip.TabIndex = 2
        Me.lblRegTip.Text = "This copy has not been registered, you have 15 times trail period, you can get t" & _
            "he full version by paying small one time registration fee."
        '
        'lblDayLeft
        '
        Me.lblDayLeft.AutoSize = True
        Me.lblDayLeft.ForeColor = System.Drawing.Color.Brown
        Me.lblDayLeft.Location = New System.Drawing.Point(27, 132)
        Me.lblDayLeft.Name = "lblDayLeft"
        Me.lblDayLeft.Size = New System.Drawing.Size(80, 17)
        Me.lblDayLeft.TabIndex = 3
        Me.lblDayLeft.Text = "Days left to try"
        '
        'llPurchase
        '
        Me.llPurchase.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llPurchase.Image = CType(resources.GetObject("llPurchase.Image"), System.Drawing.Image)
        Me.llPurchase.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llPurchase.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llPurchase.LinkColor = System.Drawing.Color.RoyalBlue
        Me.llPurchase.Location = New System.Drawing.Point(23, 159)
        Me.llPurchase.Name = "llPurchase"
        Me.llPurchase.Size = New System.Drawing.Size(77, 23)
        Me.llPurchase.TabIndex = 4
        Me.llPurchase.TabStop = True
        Me.llPurchase.Text = "Purchase"
        Me.llPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llContinue
        '
        Me.llContinue.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llContinue.Image = CType(resources.GetObject("llContinue.Image"), System.Drawing.Image)
        Me.llContinue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llContinue.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llContinue.LinkColor = System.Drawing.Color.RoyalBlue
        Me.llContinue.Location = New System.Drawing.Point(134, 159)
        Me.llContinue.Name = "llContinue"
        Me.llContinue.Size = New System.Drawing.Size(74, 23)
        Me.llContinue.TabIndex = 5
        Me.llContinue.TabStop = True
        Me.llContinue.Text = "Continue"
        Me.llContinue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llExit
        '
        Me.llExit.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.llExit.Image = CType(resources.GetObject("llExit.Image"), System.Drawing.Image)
        Me.llExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llExit.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llExit.LinkColor = System.Drawing.Color.RoyalBlue
        Me.llExit.Location = New System.Drawing.Point(244, 159)
        Me.llExit.Name = "llExit"
        Me.llExit.Size = New System.Drawing.Size(42, 23)
        Me.llExit.TabIndex = 6
        Me.llExit.TabStop = True
        Me.llExit.Text = "Exit"
        Me.llExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(30, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(88, 40)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(202, 4)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'frmTrailTip
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(325, 192)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.llExit)
        Me.Controls.Add(Me.llContinue)
        Me.Controls.Add(Me.llPurchase)
        Me.Controls.Add(Me.lblDayLeft)
        Me.Controls.Add(Me.lblRegTip)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrailTip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unregister..."
        Me.ResumeLayout(False)

    End Sub

End Class
