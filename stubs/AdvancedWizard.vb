' Stand-in for the ScbSoftware wizard control, which no package registry serves. It shows one
' WizardPage at a time above a row of Back, Next, Finish, Cancel and Help buttons, and raises the
' events that the form handles.
Namespace ScbSoftware.Windows.Forms

    Public Enum ButtonLayoutKind
        Standard
    End Enum

    Public Class WizardEventArgs
        Inherits EventArgs
        Public ReadOnly CurrentTabIndex As Integer
        Public NewTabIndex As Integer
        Public AllowPageChange As Boolean = True

        Public Sub New(ByVal CurrentIndex As Integer, ByVal NewIndex As Integer)
            CurrentTabIndex = CurrentIndex
            NewTabIndex = NewIndex
        End Sub
    End Class

    Public Class PageChangedEventArgs
        Inherits EventArgs
        Public ReadOnly TabIndex As Integer

        Public Sub New(ByVal Index As Integer)
            TabIndex = Index
        End Sub
    End Class

    Public Class AdvancedWizard
        Inherits UserControl

        Public Event [Next](ByVal sender As Object, ByVal e As WizardEventArgs)
        Public Event PageChanged(ByVal sender As Object, ByVal e As PageChangedEventArgs)
        Public Event Finish As EventHandler
        Public Event Cancel As EventHandler

        ''' <summary>
        ''' The pages in the order added; a page's index is its place here.
        ''' </summary>
        Public ReadOnly WizardPages As New List(Of WizardPage)
        Public Property ButtonLayout As ButtonLayoutKind
        Public Property ProcessKeys As Boolean

        Private WithEvents btnBack As New Button
        Private WithEvents btnNext As New Button
        Private WithEvents btnFinish As New Button
        Private WithEvents btnCancel As New Button
        Private ReadOnly btnHelp As New Button
        Private ReadOnly pnlButtons As New FlowLayoutPanel
        Private CurrentPage As Integer
        Private FinishPage As Boolean

        Public Sub New()
            pnlButtons.Dock = DockStyle.Bottom
            pnlButtons.Height = 40
            pnlButtons.Padding = New Padding(0, 6, 4, 0)
            pnlButtons.FlowDirection = FlowDirection.RightToLeft
            pnlButtons.Controls.AddRange(New Control() {btnHelp, btnCancel, btnFinish, btnNext, btnBack})
            Controls.Add(pnlButtons)
        End Sub

        Public Property BackButtonText As String
            Get
                Return btnBack.Text
            End Get
            Set(ByVal Value As String)
                btnBack.Text = Value
            End Set
        End Property

        Public Property NextButtonText As String
            Get
                Return btnNext.Text
            End Get
            Set(ByVal Value As String)
                btnNext.Text = Value
            End Set
        End Property

        Public Property FinishButtonText As String
            Get
                Return btnFinish.Text
            End Get
            Set(ByVal Value As String)
                btnFinish.Text = Value
            End Set
        End Property

        Public Property CancelButtonText As String
            Get
                Return btnCancel.Text
            End Get
            Set(ByVal Value As String)
                btnCancel.Text = Value
            End Set
        End Property

        Public Property HelpButtonText As String
            Get
                Return btnHelp.Text
            End Get
            Set(ByVal Value As String)
                btnHelp.Text = Value
            End Set
        End Property

        Public Property BackButtonEnabled As Boolean
            Get
                Return btnBack.Enabled
            End Get
            Set(ByVal Value As Boolean)
                btnBack.Enabled = Value
            End Set
        End Property

        Public Property NextButtonEnabled As Boolean
            Get
                Return btnNext.Enabled
            End Get
            Set(ByVal Value As Boolean)
                btnNext.Enabled = Value
            End Set
        End Property

        Public Property FinishButtonEnabled As Boolean
            Get
                Return btnFinish.Enabled
            End Get
            Set(ByVal Value As Boolean)
                btnFinish.Enabled = Value
            End Set
        End Property

        Public Property FinishButton As Boolean
            Get
                Return btnFinish.Visible
            End Get
            Set(ByVal Value As Boolean)
                btnFinish.Visible = Value
            End Set
        End Property

        Public Property HelpButton As Boolean
            Get
                Return btnHelp.Visible
            End Get
            Set(ByVal Value As Boolean)
                btnHelp.Visible = Value
            End Set
        End Property

        Public Property FlatStyle As FlatStyle
            Get
                Return btnNext.FlatStyle
            End Get
            Set(ByVal Value As FlatStyle)
                For Each Button As Button In pnlButtons.Controls
                    Button.FlatStyle = Value
                Next
            End Set
        End Property

        ''' <summary>
        ''' True turns Next off; the flag clears when the page changes.
        ''' </summary>
        Public Property CurrentPageIsFinishPage As Boolean
            Get
                Return FinishPage
            End Get
            Set(ByVal Value As Boolean)
                FinishPage = Value
                If Value Then btnNext.Enabled = False
            End Set
        End Property

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Docked first, so that the pages fill what is left above the buttons.
            pnlButtons.SendToBack()
            ShowOnly(CurrentPage)
            MyBase.OnLoad(e)
        End Sub

        Private Sub ShowOnly(ByVal Index As Integer)
            For Each Page As WizardPage In WizardPages
                Page.Visible = Page Is WizardPages(Index)
            Next
        End Sub

        Private Sub ShowPage(ByVal Index As Integer)
            CurrentPage = Index
            ShowOnly(Index)
            FinishPage = False
            btnBack.Enabled = Index <> 0
            btnNext.Enabled = Index < WizardPages.Count - 1
            RaiseEvent PageChanged(Me, New PageChangedEventArgs(Index))
        End Sub

        Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
            Dim Args As New WizardEventArgs(CurrentPage, CurrentPage + 1)
            RaiseEvent [Next](Me, Args)
            If Args.AllowPageChange Then
                WizardPages(Args.NewTabIndex).PreviousPage = CurrentPage
                ShowPage(Args.NewTabIndex)
            End If
        End Sub

        Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
            ShowPage(WizardPages(CurrentPage).PreviousPage)
        End Sub

        Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinish.Click
            RaiseEvent Finish(Me, EventArgs.Empty)
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            RaiseEvent Cancel(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class WizardPage
        Inherits Panel
        Public Property PreviousPage As Integer
        Public Property Header As Boolean
        Public Property HeaderBackgroundColor As Color
        Public Property HeaderFont As Font
        Public Property HeaderImage As Image
        Public Property HeaderImageVisible As Boolean
        Public Property HeaderTitle As String
        Public Property SubTitle As String
        Public Property SubTitleFont As Font

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not Header Then Return
            Using Band As New SolidBrush(HeaderBackgroundColor)
                e.Graphics.FillRectangle(Band, 0, 0, Width, 64)
            End Using
            TextRenderer.DrawText(e.Graphics, HeaderTitle, HeaderFont, New Point(12, 12), ForeColor)
            TextRenderer.DrawText(e.Graphics, SubTitle, SubTitleFont, New Point(24, 38), ForeColor)
            If HeaderImageVisible And HeaderImage IsNot Nothing Then
                e.Graphics.DrawImage(HeaderImage, Width - HeaderImage.Width - 8, 8)
            End If
        End Sub
    End Class

End Namespace
