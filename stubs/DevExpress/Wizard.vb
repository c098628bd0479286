' Stand-in for the DevExpress wizard control (not available here): one page at a time with Back,
' Next, Finish and Cancel. NextClick is raised with the page before it moves; Finish and Cancel
' close the form. A designer-only setting is a plain stored property.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraWizard
    Public Enum NavigationMode
        Sequential
        Stacked
    End Enum
    Public Enum WizardStyle
        Wizard97
        WizardAero
    End Enum

    Public Class BaseWizardPage
        Inherits Panel

        ''' <summary>What the wizard shows above the page.</summary>
        Friend Overridable ReadOnly Property HeaderText As String
            Get
                Return Text
            End Get
        End Property
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
        Public Property DescriptionText As String

        Friend Overrides ReadOnly Property HeaderText As String
            Get
                Return Text & vbCrLf & DescriptionText
            End Get
        End Property
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String

        Friend Overrides ReadOnly Property HeaderText As String
            Get
                Return IntroductionText
            End Get
        End Property
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String

        Friend Overrides ReadOnly Property HeaderText As String
            Get
                Return FinishText
            End Get
        End Property
    End Class

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
    End Class

    Public Delegate Sub WizardCommandButtonClickEventHandler(ByVal sender As Object, ByVal e As WizardCommandButtonClickEventArgs)

    Public Class WizardAppearance
        Public ReadOnly Property AeroWizardTitle As New AppearanceObject
        Public ReadOnly Property ExteriorPage As New AppearanceObject
        Public ReadOnly Property ExteriorPageTitle As New AppearanceObject
        Public ReadOnly Property Page As New AppearanceObject
        Public ReadOnly Property PageTitle As New AppearanceObject
    End Class

    Public Class WizardControl
        Inherits Panel
        Implements ISupportInitialize

        Public Event NextClick As WizardCommandButtonClickEventHandler

        Private ReadOnly FHeader As New Label With {.Dock = DockStyle.Top, .Height = 48, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly FButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        Private ReadOnly FCancel As New Button With {.Text = "Cancel", .Name = "btnCancel"}
        Private ReadOnly FFinish As New Button With {.Text = "Finish", .Name = "btnFinish"}
        Private ReadOnly FNext As New Button With {.Text = "Next >", .Name = "btnNext"}
        Private ReadOnly FBack As New Button With {.Text = "< Back", .Name = "btnBack"}

        Public Sub New()
            FButtons.Controls.AddRange(New Control() {FCancel, FFinish, FNext, FBack})
            Controls.Add(FButtons)
            Controls.Add(FHeader)
            AddHandler FBack.Click, Sub() SelectedPage = Pages(SelectedIndex - 1)
            AddHandler FNext.Click, Sub() MoveNext()
            AddHandler FFinish.Click, Sub() FindForm().Close()
            AddHandler FCancel.Click, Sub() FindForm().Close()
        End Sub

        Public ReadOnly Property Pages As New List(Of BaseWizardPage)
        Public ReadOnly Property Appearance As New WizardAppearance
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ImageLayout As ImageLayout
        Public Property NavigationMode As NavigationMode
        Public Property WizardStyle As WizardStyle

        Private FSelectedPage As BaseWizardPage

        Private ReadOnly Property SelectedIndex As Integer
            Get
                Return Pages.IndexOf(SelectedPage)
            End Get
        End Property

        Public Property SelectedPage As BaseWizardPage
            Get
                Return If(FSelectedPage, Pages.FirstOrDefault())
            End Get
            Set(ByVal value As BaseWizardPage)
                FSelectedPage = value
                ShowSelectedPage()
            End Set
        End Property

        Private Sub ShowSelectedPage()
            For Each page As BaseWizardPage In Pages
                page.Dock = DockStyle.Fill
                page.Visible = page Is SelectedPage
            Next
            If SelectedPage Is Nothing Then Return
            SelectedPage.BringToFront()
            FHeader.Text = SelectedPage.HeaderText
            FBack.Enabled = SelectedIndex > 0
            FNext.Enabled = SelectedIndex < Pages.Count - 1
        End Sub

        Private Sub MoveNext()
            ' The handler gets only the page and cannot stop the move that follows, while in the
            ' DevExpress control the arguments also carry Handled, and setting it to true keeps
            ' the wizard on the current page.
            RaiseEvent NextClick(Me, New WizardCommandButtonClickEventArgs(SelectedPage))
            SelectedPage = Pages(SelectedIndex + 1)
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BaseWizardPage Then ShowSelectedPage()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelectedPage()
        End Sub
    End Class
End Namespace
