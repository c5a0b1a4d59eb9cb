' Stand-in for DevExpress.XtraLayout (DevExpress is served by no registry here), on WinForms: the
' layout control places the controls of its items where the items lie, groups as group boxes,
' tabbed groups as tabs and item captions as labels.
Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Text As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Utils.Locations
        Public Property AllowHotTrack As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As Utils.DefaultBoolean
        Public Property GroupStyle As Utils.GroupStyle
    End Class

    Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property TabPages As New List(Of BaseLayoutItem)
        Public Property SelectedTabPage As LayoutControlGroup
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Public Property Root As LayoutControlGroup
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Root IsNot Nothing Then Arrange(Root, Me)
        End Sub

        ''' <summary>
        ''' Items keep the fixed bounds set here, and MinSize, MaxSize and SizeConstraintsType are
        ''' never applied, so nothing is laid out again when the control resizes, unlike
        ''' DevExpress's LayoutControl, which rearranges its items within their size constraints.
        ''' Empty space and splitter items place nothing, so there is no splitter to drag, and
        ''' captions are plain labels offset by a fixed 16 pixels or TextSize.Width plus 6, where
        ''' DevExpress paints them itself.
        ''' </summary>
        Private Shared Sub Arrange(group As LayoutControlGroup, host As Control)
            For Each item In group.Items
                Dim bounds As New Rectangle(item.Location + CType(host.DisplayRectangle.Location, Size), item.Size)
                If TypeOf item Is TabbedControlGroup Then
                    Dim tabs As New TabControl With {.Bounds = bounds}
                    host.Controls.Add(tabs)
                    For Each page As LayoutControlGroup In CType(item, TabbedControlGroup).TabPages
                        Dim tab As New TabPage(page.Text)
                        tabs.TabPages.Add(tab)
                        Arrange(page, tab)
                        If page Is CType(item, TabbedControlGroup).SelectedTabPage Then tabs.SelectedTab = tab
                    Next
                ElseIf TypeOf item Is LayoutControlGroup Then
                    Dim subgroup = CType(item, LayoutControlGroup)
                    Dim box As Control = If(subgroup.GroupBordersVisible, New GroupBox With {.Text = subgroup.Text}, New Panel)
                    box.Bounds = bounds
                    host.Controls.Add(box)
                    Arrange(subgroup, box)
                ElseIf TypeOf item Is LayoutControlItem AndAlso CType(item, LayoutControlItem).Control IsNot Nothing Then
                    Dim control = CType(item, LayoutControlItem).Control
                    If item.TextVisible Then
                        Dim caption As New Label With {.Text = item.Text, .Location = bounds.Location, .AutoSize = True}
                        host.Controls.Add(caption)
                        If item.TextLocation = Utils.Locations.Top Then
                            bounds = Rectangle.FromLTRB(bounds.Left, bounds.Top + 16, bounds.Right, bounds.Bottom)
                        Else
                            bounds = Rectangle.FromLTRB(bounds.Left + item.TextSize.Width + 6, bounds.Top, bounds.Right, bounds.Bottom)
                        End If
                    End If
                    control.Bounds = bounds
                    host.Controls.Add(control)
                End If
            Next
        End Sub
    End Class

End Namespace
