' Stand-in for DevExpress.XtraEditors (DevExpress is served by no registry here), on WinForms: the
' editors hold EditValue and raise EditValueChanged, ButtonEdit raises ButtonClick, SimpleButton is a
' button, and the look-up editors hold their columns, data source and members.
Namespace DevExpress.XtraEditors

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Class XtraForm
        Inherits Form
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property ImageOptions As New Utils.ImageOptions
        Public Property StyleController As Object
    End Class

    ''' <summary>Holds EditValue, bindable, and raises EditValueChanged when it changes.</summary>
    Public MustInherit Class BaseEdit
        Inherits UserControl
        Private editValueField As Object
        Protected Showing As Boolean
        Protected ReadOnly Item As Repository.RepositoryItem
        Public Event EditValueChanged As EventHandler
        Public Property StyleController As Object

        Protected Sub New(item As Repository.RepositoryItem)
            Me.Item = item
            Height = 20
            AddHandler item.Changed, Sub() ApplyProperties()
        End Sub

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return editValueField
            End Get
            Set(value As Object)
                If Equals(editValueField, value) Then Return
                editValueField = value
                Showing = True
                ShowValue(value)
                Showing = False
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected MustOverride Sub ShowValue(value As Object)
        Protected Overridable Sub ApplyProperties()
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Protected ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill}

        Public Sub New()
            Me.New(New Repository.RepositoryItem)
        End Sub

        Protected Sub New(item As Repository.RepositoryItem)
            MyBase.New(item)
            Controls.Add(Box)
            AddHandler Box.TextChanged, Sub() If Not Showing Then EditValue = Box.Text
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItem
            Get
                Return Item
            End Get
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            Box.Text = Convert.ToString(value)
        End Sub

        Protected Overrides Sub ApplyProperties()
            Box.ReadOnly = Item.ReadOnly
            ' Appearance changes raise no Changed, so a font reaches the box only on EndInit or a
            ' ReadOnly change; the real editor applies appearance at once.
            If Item.Appearance.Options.UseFont Then Box.Font = Item.Appearance.Font
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Box.Multiline = True
            Box.ScrollBars = ScrollBars.Both
            Box.WordWrap = False
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs)

        Public Sub New()
            Me.New(New Repository.RepositoryItemButtonEdit)
        End Sub

        Protected Sub New(item As Repository.RepositoryItemButtonEdit)
            MyBase.New(item)
            ' One fixed "..." button stands for the whole Buttons list, and a click passes its
            ' first entry, or Nothing when the list is empty; the real editor shows one button per
            ' entry.
            Dim button As New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 26}
            AddHandler button.Click, Sub() RaiseEvent ButtonClick(Me, New Controls.ButtonPressedEventArgs(Properties.Buttons.FirstOrDefault()))
            Controls.Add(button)
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemButtonEdit
            Get
                Return CType(Item, Repository.RepositoryItemButtonEdit)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' ApplyProperties is not overridden here, so ReadOnly leaves the picker editable, unlike the
    ''' real DateEdit.
    ''' </summary>
    Public Class DateEdit
        Inherits BaseEdit
        Private ReadOnly Picker As New DateTimePicker With {.Dock = DockStyle.Fill, .Format = DateTimePickerFormat.Short}

        Public Sub New()
            MyBase.New(New Repository.RepositoryItemDateEdit)
            Controls.Add(Picker)
            AddHandler Picker.ValueChanged, Sub() If Not Showing Then EditValue = Picker.Value.Date
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemDateEdit
            Get
                Return CType(Item, Repository.RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            ' A value that is not a Date, such as Nothing, leaves the picker on its last date,
            ' where the real editor shows empty text.
            If TypeOf value Is Date Then Picker.Value = CDate(value)
        End Sub
    End Class

    ''' <summary>
    ''' There is no popup: columns, DataSource, ValueMember and DisplayMember are only stored, and
    ''' the box shows EditValue itself rather than the display member's text as the real editor
    ''' does.
    ''' </summary>
    Public Class LookUpEdit
        Inherits ButtonEdit

        Public Sub New()
            MyBase.New(New Repository.RepositoryItemLookUpEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemLookUpEdit
            Get
                Return CType(Item, Repository.RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Like LookUpEdit, there is no popup or search, and the box shows EditValue itself rather than
    ''' the display text.
    ''' </summary>
    Public Class SearchLookUpEdit
        Inherits ButtonEdit

        Public Sub New()
            MyBase.New(New Repository.RepositoryItemSearchLookUpEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSearchLookUpEdit
            Get
                Return CType(Item, Repository.RepositoryItemSearchLookUpEdit)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Ellipsis
        Combo
    End Enum

    Public Class EditorButton
        Public Property Kind As ButtonPredefines

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean = True

        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub

        Public Sub New(fieldName As String, width As Integer, caption As String)
            Me.New(fieldName, caption, width)
        End Sub
    End Class

    ''' <summary>Columns by position or by field name; a missing name gives Nothing.</summary>
    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Find(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    ''' <summary>An editor's settings; EndInit and ReadOnly hand them on to the editor.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize
        Private readOnlyField As Boolean
        Public Event Changed As EventHandler
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Property [ReadOnly] As Boolean
            Get
                Return readOnlyField
            End Get
            Set(value As Boolean)
                readOnlyField = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Columns As New Controls.LookUpColumnInfoCollection
        Public Property DataSource As Object
        Public Property ValueMember As String
        Public Property DisplayMember As String
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property View As New XtraGrid.Views.Grid.GridView
        Public Property DataSource As Object
        Public Property ValueMember As String
        Public Property DisplayMember As String
        Public Property PopupFormSize As Size

        ''' <summary>Makes one view column per column (or property) of the data source.</summary>
        Public Sub PopulateViewColumns()
            View.Columns.Clear()
            For Each field As PropertyDescriptor In ListBindingHelper.GetListItemProperties(DataSource)
                View.Columns.Add(New XtraGrid.Columns.GridColumn With {.FieldName = field.Name, .Caption = field.Name})
            Next
        End Sub
    End Class

End Namespace
