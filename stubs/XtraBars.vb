' Stand-in for DevExpress.XtraBars (DevExpress is served by no registry here), on WinForms: the
' ribbon shows its page groups' links as buttons that raise the items' ItemClick, the accordion
' shows its visible elements as buttons that raise their Click, and the fluent form is a form with
' a title bar, a navigation pane and a container.
Namespace DevExpress.XtraBars

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItem
        Inherits Component
        Public Property Caption As String
        Public Property Id As Integer
        Public Property Name As String
        Public ReadOnly Property ImageOptions As New Utils.ImageOptions
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonControlStyle
        [Default]
        Office2010
    End Enum

    Public Enum ShowPageHeadersMode
        [Default]
        Show
        Hide
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property AllowTextClipping As Boolean
        Public Property CaptionButtonVisible As Utils.DefaultBoolean
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property MergeOrder As Integer
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    Public Class RibbonControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property SearchEditItem As New BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property DrawGroupCaptions As Utils.DefaultBoolean
        Public Property ShowApplicationButton As Utils.DefaultBoolean
        Public Property MaxItemId As Integer
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowQatLocationSelector As Boolean
        Public Property ShowToolbarCustomizeItem As Boolean
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation

        Public Sub New()
            Dock = DockStyle.Top
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Buttons are made once, here, from the page groups' links, so links added later get none,
        ''' and nothing draws pages, groups or the style settings; the real ribbon draws tabs and
        ''' groups and tracks later changes.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each link In Pages.SelectMany(Function(p) p.Groups).SelectMany(Function(g) g.ItemLinks)
                Dim button As New Button With {.Text = link.Caption, .AutoSize = True, .Height = 40}
                AddHandler button.Click, Sub() link.PerformClick()
                Controls.Add(button)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Navigation

    Public Enum ElementStyle
        Group
        Item
    End Enum

    Public Enum ScrollBarMode
        [Default]
        Touch
    End Enum

    Public Enum AccordionControlViewType
        Standard
        HamburgerMenu
    End Enum

    Public Class AccordionControlElement
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property Style As ElementStyle
        Public Property Expanded As Boolean
        Public Property Visible As Boolean = True
        Public ReadOnly Property ImageOptions As New Utils.ImageOptions
        Public ReadOnly Property Elements As New List(Of AccordionControlElement)
        Public Event Click As EventHandler

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class AccordionControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Public ReadOnly Property Elements As New List(Of AccordionControlElement)
        Public Property ScrollBarMode As ScrollBarMode
        Public Property ViewType As AccordionControlViewType

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            AddButtons(Elements)
        End Sub

        ''' <summary>
        ''' Every visible element and, recursively, all its children become one flat list of
        ''' buttons, shown whatever Expanded says and sized to the width at EndInit; the real
        ''' accordion nests them and collapses groups that are not expanded.
        ''' </summary>
        Private Sub AddButtons(elements As List(Of AccordionControlElement))
            For Each element In elements.Where(Function(e) e.Visible)
                Dim button As New Button With {.Text = element.Text, .Width = Width - 10, .Height = 30,
                    .TextAlign = ContentAlignment.MiddleLeft, .FlatStyle = FlatStyle.Flat}
                If element.Style = ElementStyle.Group Then button.Font = New Font(button.Font, FontStyle.Bold)
                AddHandler button.Click, Sub() element.RaiseClick()
                Controls.Add(button)
                AddButtons(element.Elements)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.FluentDesignSystem

    Public Class FluentFormDefaultManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As Form

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FluentDesignFormContainer
        Inherits Panel
    End Class

    ''' <summary>The title bar: shows its form's text.</summary>
    Public Class FluentDesignFormControl
        Inherits Label
        Implements ISupportInitialize
        Public Property FluentDesignForm As Form
        Public Property Manager As FluentFormDefaultManager

        Public Sub New()
            Dock = DockStyle.Top
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Copies the form's text once, at EndInit, so later changes are not shown, unlike the real
        ''' title bar.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If FluentDesignForm IsNot Nothing Then Text = FluentDesignForm.Text
        End Sub
    End Class

    ''' <summary>
    ''' ControlContainer, NavigationControl and IconOptions are only stored; nothing here lays out
    ''' those controls or sets the icon, which the real form does.
    ''' </summary>
    Public Class FluentDesignForm
        Inherits XtraEditors.XtraForm
        Public Property ControlContainer As FluentDesignFormContainer
        Public Property FluentDesignFormControl As FluentDesignFormControl
        Public Property NavigationControl As Control
        Public ReadOnly Property IconOptions As New Utils.ImageOptions
    End Class

End Namespace
