' Stand-in for the DevExpress wizard (DevExpress.XtraWizard): a panel showing one page at a time with
' Back, Next, Finish and Cancel buttons. Interior pages get a white header with their Text and
' DescriptionText; welcome and completion pages get the side image, a title, their text and ProceedText.
' NextClick may keep the page (Handled); SelectedPageChanging may cancel the move.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraWizard

    Public Class WizardAppearances
        Public ReadOnly Property AeroWizardTitle As New AppearanceObject
        Public ReadOnly Property Page As New AppearanceObject
        Public ReadOnly Property PageTitle As New AppearanceObject
    End Class

    ''' <summary>A page; its size is the wizard's page area, whatever the designer sets.</summary>
    Public Class BaseWizardPage
        Inherits Panel
        Private mPlacing As Boolean

        Protected Sub New(size As Size)
            MoveTo(Point.Empty, size)
        End Sub

        Friend Sub MoveTo(location As Point, size As Size)
            mPlacing = True
            Bounds = New Rectangle(location, size)
            mPlacing = False
        End Sub

        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            mPlacing = True
            MyBase.ScaleControl(factor, specified)
            mPlacing = False
        End Sub

        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If mPlacing Then MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Friend Overridable ReadOnly Property Description As String
            Get
                Return ""
            End Get
        End Property

        Public Property ProceedText As String
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
        Public Property DescriptionText As String

        Public Sub New()
            MyBase.New(New Size(584, 254))
        End Sub

        Friend Overrides ReadOnly Property Description As String
            Get
                Return DescriptionText
            End Get
        End Property
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String

        Public Sub New()
            MyBase.New(New Size(452, 231))
            ProceedText = "To continue, click Next"
        End Sub

        Friend Overrides ReadOnly Property Description As String
            Get
                Return IntroductionText
            End Get
        End Property
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String

        Public Sub New()
            MyBase.New(New Size(452, 231))
            ProceedText = "To close this wizard, click Finish"
        End Sub

        Friend Overrides ReadOnly Property Description As String
            Get
                Return FinishText
            End Get
        End Property
    End Class

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
    End Class

    ''' <summary>
    ''' Only the target page is given here. DevExpress's arguments also carry the previous page and
    ''' the direction of the move.
    ''' </summary>
    Public Class WizardPageChangingEventArgs
        Inherits CancelEventArgs
        Public Property Page As BaseWizardPage
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
    End Class

    Public Class CustomizeCommandButtonsEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevButton As Button
        Public ReadOnly Property NextButton As Button
        Public ReadOnly Property FinishButton As Button
        Public ReadOnly Property CancelButton As Button
        Public Sub New(prevButton As Button, nextButton As Button, finishButton As Button, cancelButton As Button)
            Me.PrevButton = prevButton
            Me.NextButton = nextButton
            Me.FinishButton = finishButton
            Me.CancelButton = cancelButton
        End Sub
    End Class

    Public Class WizardControl
        Inherits Panel
        Implements ISupportInitialize
        Private Const ButtonBand As Integer = 46
        Private mArranging As Boolean
        Private ReadOnly mPrev As New Button With {.Text = "< &Back"}
        Private ReadOnly mNext As New Button With {.Text = "&Next >"}
        Private ReadOnly mFinish As New Button With {.Text = "&Finish"}
        ''' <summary>
        ''' The Cancel button gets no Click handler in this stub, so pressing it does nothing.
        ''' DevExpress raises CancelClick.
        ''' </summary>
        Private ReadOnly mCancel As New Button With {.Text = "Cancel"}
        Private mPage As BaseWizardPage
        Public ReadOnly Property Pages As New List(Of BaseWizardPage)
        Public ReadOnly Property Appearance As New WizardAppearances
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ''' <summary>
        ''' Stored but never read: page texts are always drawn plain, whereas DevExpress renders
        ''' HTML tags in them when this is True.
        ''' </summary>
        Public Property AllowHtmlText As Boolean
        Public Property HeaderImage As Image
        Public Property Image As Image
        ''' <summary>
        ''' Ignored in this stub, which always draws Image centred at its own size and clipped to
        ''' ImageWidth. DevExpress lays the image out by this value.
        ''' </summary>
        Public Property ImageLayout As ImageLayout
        Public Property ImageWidth As Integer = 132
        Public Property UseCancelButton As Boolean = True
        Public Event CustomizeCommandButtons As EventHandler(Of CustomizeCommandButtonsEventArgs)
        Public Event NextClick As EventHandler(Of WizardCommandButtonClickEventArgs)
        Public Event FinishClick As CancelEventHandler
        Public Event SelectedPageChanging As EventHandler(Of WizardPageChangingEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            For Each b In {mPrev, mNext, mFinish, mCancel}
                b.Size = New Size(75, 23)
                Controls.Add(b)
            Next
            AddHandler mNext.Click, Sub() MovePage(1, NextClickEvent)
            ' Back raises no event here. DevExpress raises PrevClick, whose Handled can keep the
            ' current page.
            AddHandler mPrev.Click, Sub() MovePage(-1, Nothing)
            AddHandler mFinish.Click, Sub()
                                          RaiseEvent FinishClick(Me, New CancelEventArgs)
                                          Invalidate()
                                      End Sub
        End Sub

        Public Property FinishText As String
            Get
                Return mFinish.Text
            End Get
            Set(value As String)
                mFinish.Text = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Raises click (NextClick) and, unless handled, moves by steps through SelectedPageChanging.</summary>
        Private Sub MovePage(steps As Integer, click As EventHandler(Of WizardCommandButtonClickEventArgs))
            Dim args As New WizardCommandButtonClickEventArgs(mPage)
            click?.Invoke(Me, args)
            Dim index = Pages.IndexOf(mPage) + steps
            If args.Handled OrElse index < 0 OrElse index >= Pages.Count Then Return
            Dim changing As New WizardPageChangingEventArgs(Pages(index))
            RaiseEvent SelectedPageChanging(Me, changing)
            If changing.Cancel Then Return
            ShowPage(changing.Page)
        End Sub

        Private Sub ShowPage(page As BaseWizardPage)
            mPage = page
            page.BackColor = If(TypeOf page Is WizardPage, BackColor, Color.White)
            For Each p In Pages
                p.Visible = p Is page
            Next
            PerformLayout()
            Invalidate()
        End Sub

        ''' <summary>
        ''' Puts the page above the button band (interior pages under the header, the others beside
        ''' the image), Back, Next (Finish on the last page) and Cancel in their places, then lets
        ''' CustomizeCommandButtons move the buttons.
        ''' </summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mArranging OrElse mPage Is Nothing Then Return
            mArranging = True
            Dim bottom = Height - ButtonBand
            If TypeOf mPage Is WizardPage Then
                mPage.MoveTo(New Point(16, bottom - mPage.Height), mPage.Size)
            Else
                mPage.MoveTo(New Point(ImageWidth + 16, bottom - 24 - mPage.Height), mPage.Size)
            End If
            Dim y = bottom + (ButtonBand - mNext.Height) \ 2, right = Width - 12 - mCancel.Width
            mCancel.Location = New Point(right, y)
            mNext.Location = New Point(right - mNext.Width - 10, y)
            mFinish.Location = mNext.Location
            mPrev.Location = New Point(mNext.Left - mPrev.Width, y)
            Dim index = Pages.IndexOf(mPage)
            mPrev.Enabled = index > 0
            mNext.Visible = index < Pages.Count - 1
            mFinish.Visible = Not mNext.Visible
            mCancel.Visible = UseCancelButton
            RaiseEvent CustomizeCommandButtons(Me, New CustomizeCommandButtonsEventArgs(mPrev, mNext, mFinish, mCancel))
            mArranging = False
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, band = Height - ButtonBand
            g.DrawLine(SystemPens.ControlDark, 0, band, Width, band)
            If mPage Is Nothing Then Return
            Dim title = If(Appearance.PageTitle.Font, New Font(Font, FontStyle.Bold))
            Dim flags = TextFormatFlags.WordBreak
            If TypeOf mPage Is WizardPage Then
                Dim header = mPage.Top - 6
                g.FillRectangle(Brushes.White, 0, 0, Width, header)
                g.DrawLine(SystemPens.ControlDark, 0, header, Width, header)
                Dim textWidth = Width - 48
                If HeaderImage IsNot Nothing Then
                    g.DrawImage(HeaderImage, Width - HeaderImage.Width - 8, Math.Max(0, (header - HeaderImage.Height) \ 2))
                    textWidth -= HeaderImage.Width
                End If
                TextRenderer.DrawText(g, mPage.Text, title, New Rectangle(16, 8, textWidth, 18), ForeColor, flags)
                TextRenderer.DrawText(g, mPage.Description, Font, New Rectangle(32, 26, textWidth - 16, header - 28), ForeColor, flags)
            Else
                g.FillRectangle(Brushes.White, 0, 0, Width, band)
                If Image IsNot Nothing Then
                    g.SetClip(New Rectangle(0, 0, ImageWidth, band))
                    g.DrawImage(Image, (ImageWidth - Image.Width) \ 2, (band - Image.Height) \ 2, Image.Width, Image.Height)
                    g.ResetClip()
                End If
                Dim x = ImageWidth + 16, w = Width - x - 16
                Using big As New Font(title.FontFamily, 13, FontStyle.Bold)
                    TextRenderer.DrawText(g, mPage.Text, big, New Rectangle(x, 8, w, 24), ForeColor, flags)
                End Using
                TextRenderer.DrawText(g, mPage.Description, Font, New Rectangle(x, 34, w, mPage.Top - 34), ForeColor, flags)
                TextRenderer.DrawText(g, mPage.ProceedText, Font, New Rectangle(x, band - 22, w, 20), ForeColor, flags)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Pages.Count > 0 Then ShowPage(Pages(0))
        End Sub
    End Class

End Namespace
