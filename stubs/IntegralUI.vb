' Stand-in for LidorSystems IntegralUI Lists, a commercial list view that no registry here serves:
' a small working replacement on the WinForms ListView in Details view, with only the members that
' the forms use. Each item is a row and each subitem's text stands under its column; SubItems(0)
' is the first column. Styling objects, ContentPanel, Footer and the special images are kept and
' ignored.

Namespace LidorSystems.IntegralUI
    Public Class ObjectEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace LidorSystems.IntegralUI.Style
    Public Enum CornerShape
        Rounded
    End Enum

    Public Class BorderCornerShape
        Public Property BottomLeft As CornerShape
        Public Property BottomRight As CornerShape
        Public Property TopLeft As CornerShape
        Public Property TopRight As CornerShape
    End Class

    Public Class ControlFormatStyle
        Public Property BorderCornerShape As BorderCornerShape
    End Class
End Namespace

Namespace LidorSystems.IntegralUI.Lists.Style
    Public Class ListColumnFormatStyle
        Public Property BorderCornerRadius As Integer
        Public Property BorderCornerShape As LidorSystems.IntegralUI.Style.BorderCornerShape
        Public Property HeaderBorderCornerShape As LidorSystems.IntegralUI.Style.BorderCornerShape
        Public Property FooterFont As Font
        Public Property HeaderFont As Font
    End Class

    Public Class ListViewGroupFormatStyle
        Public Property BorderCornerRadius As Integer
        Public Property BorderCornerShape As LidorSystems.IntegralUI.Style.BorderCornerShape
    End Class

    Public Class ListViewGroupColorStyle
    End Class
End Namespace

Namespace LidorSystems.IntegralUI.Lists.ListViewEx
    Public Class ColumnHeaderEx
        Inherits ColumnHeader
        ''' <summary>
        ''' CheckBoxes and Checked draw nothing in the header here, unlike IntegralUI, which shows a
        ''' check box in a column header with CheckBoxes set.
        ''' </summary>
        Public Property CheckBoxes As Boolean
        Public Property Checked As Boolean
        Public Property Chunks As List(Of LidorSystems.IntegralUI.Lists.ColumnChunkBase)
    End Class
End Namespace

Namespace LidorSystems.IntegralUI.Lists
    Public Class ColumnChunkBase
    End Class

    Public Enum ContentControlVisibility
        Always
    End Enum

    Public Enum ColumnContentType
        ProgressBar
    End Enum

    Public Class ListViewColumn
        Inherits ColumnHeader
        Public Property FooterText As String
        Public Property Visible As Boolean = True
        Public Property FormatStyle As Style.ListColumnFormatStyle
        Public Property ContentControlVisibility As ContentControlVisibility
        ''' <summary>
        ''' ContentType and ContentControlVisibility are only stored, so a ProgressBar column shows
        ''' its subitem text, where IntegralUI puts a progress bar in each of its cells.
        ''' </summary>
        Public Property ContentType As ColumnContentType

        Public Property HeaderText As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ' An unchanged width raises no ColumnResized, so a handler that sets it ends.
        Public Shadows Property Width As Integer
            Get
                Return MyBase.Width
            End Get
            Set(ByVal value As Integer)
                If value <> MyBase.Width Then MyBase.Width = value
            End Set
        End Property
    End Class

    Public Class ListViewGroup
        Friend ReadOnly Native As New System.Windows.Forms.ListViewGroup
        Public Property Name As String
        Public Property Tag As Object
        Public Property FormatStyle As Style.ListViewGroupFormatStyle
        Public Property HoverStyle As Style.ListViewGroupColorStyle
        Public Property NormalStyle As Style.ListViewGroupColorStyle

        Public Property HeaderText As String
            Get
                Return Native.Header
            End Get
            Set(ByVal value As String)
                Native.Header = value
            End Set
        End Property
    End Class

    Public Class ListViewSubItem
        Friend Owner As ListViewItem
        Private Value As String = ""
        Public Property Tag As Object

        ' Set once the item stands in a list, the text shows at once in its row.
        Public Property Text As String
            Get
                Return Value
            End Get
            Set(ByVal value As String)
                Me.Value = value
                If Owner IsNot Nothing Then Owner.Native.SubItems(Owner.SubItems.IndexOf(Me)).Text = value
            End Set
        End Property
    End Class

    Public Class ListViewItem
        Friend Native As System.Windows.Forms.ListViewItem
        Friend Owner As ListView
        Friend IsChecked As Boolean
        Public ReadOnly Property SubItems As New List(Of ListViewSubItem)
        Public Property Tag As Object
        ''' <summary>
        ''' Image and SelectedImage are only stored, so no picture is drawn in the row, where the
        ''' IntegralUI list shows the item's image and swaps it when selected.
        ''' </summary>
        Public Property Image As Image
        Public Property SelectedImage As Image
        Public Property Group As ListViewGroup

        Public Property Checked As Boolean
            Get
                If Native Is Nothing Then Return IsChecked
                Return Native.Checked
            End Get
            Set(ByVal value As Boolean)
                IsChecked = value
                If Native IsNot Nothing Then Native.Checked = value
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Owner.Items.IndexOf(Me)
            End Get
        End Property
    End Class

    Public Class ListViewColumnCollection
        Inherits List(Of ListViewColumn)
        Private ReadOnly Owner As ListView

        Public Sub New(ByVal owner As ListView)
            Me.Owner = owner
        End Sub

        ''' <summary>
        ''' Takes ListViewColumns, of which a hidden one isn't shown, or WinForms ColumnHeaders.
        ''' </summary>
        Public Shadows Sub AddRange(ByVal columns As Object())
            For Each column As ColumnHeader In columns
                Dim listColumn As ListViewColumn = TryCast(column, ListViewColumn)
                If listColumn IsNot Nothing Then Add(listColumn)
                If listColumn Is Nothing OrElse listColumn.Visible Then Owner.NativeColumns.Add(column)
            Next
        End Sub
    End Class

    Public Class ListViewGroupCollection
        Inherits List(Of ListViewGroup)
        Private ReadOnly Owner As ListView

        Public Sub New(ByVal owner As ListView)
            Me.Owner = owner
        End Sub

        Public Shadows Sub AddRange(ByVal groups As Object())
            For Each group As ListViewGroup In groups
                Add(group)
                Owner.NativeGroups.Add(group.Native)
            Next
        End Sub
    End Class

    Public Class ListViewItemCollection
        Inherits List(Of ListViewItem)
        Private ReadOnly Owner As ListView

        Public Sub New(ByVal owner As ListView)
            Me.Owner = owner
        End Sub

        Public Shadows Sub Add(ByVal item As ListViewItem)
            MyBase.Add(item)
            item.Native = New System.Windows.Forms.ListViewItem(item.SubItems.Select(Function(s) s.Text).ToArray())
            If item.Group IsNot Nothing Then item.Native.Group = item.Group.Native
            item.Owner = Owner
            For Each subItem As ListViewSubItem In item.SubItems
                subItem.Owner = item
            Next
            Owner.NativeItems.Add(item.Native)
            item.Native.Checked = item.IsChecked
        End Sub

        Public Shadows Sub Clear()
            MyBase.Clear()
            Owner.NativeItems.Clear()
        End Sub
    End Class

    Public Class ListView
        Inherits System.Windows.Forms.ListView
        Implements ISupportInitialize
        Public Event ColumnResized(ByVal sender As Object, ByVal e As LidorSystems.IntegralUI.ObjectEventArgs)
        Public Shadows ReadOnly Property Columns As ListViewColumnCollection
        Public Shadows ReadOnly Property Groups As ListViewGroupCollection
        Public Shadows ReadOnly Property Items As LidorSystems.IntegralUI.Lists.ListViewItemCollection
        Public ReadOnly Property ContentPanel As New Panel
        Public Property ColumnSpacing As Integer
        Public Property GroupSpacing As Integer
        Public Property Footer As Boolean
        Public Property ShowHorizontalScroll As Boolean
        Public Property FormatStyle As LidorSystems.IntegralUI.Style.ControlFormatStyle
        Public Property ColumnFormatStyle As Style.ListColumnFormatStyle
        Public Property GroupFormatStyle As Style.ListViewGroupFormatStyle
        Public Property SortColumn As Integer
        Public Property SpecialImageEntUnC As Image
        Public Property SpecialImageEntUnE As Image
        Public Property SpecialImageSetUnC As Image
        Public Property SpecialImageSetUnE As Image
        Public Property SpecialIndent As Integer
        Public Property UseDisableBmp As Boolean
        Public Property UseItemSelectionBmp As Boolean
        Public Property UseSelectedBmp As Boolean

        Public Sub New()
            Columns = New ListViewColumnCollection(Me)
            Groups = New ListViewGroupCollection(Me)
            Items = New LidorSystems.IntegralUI.Lists.ListViewItemCollection(Me)
            View = System.Windows.Forms.View.Details
            FullRowSelect = True
            ' Mono's ListView stands items under their group's header only with visual styles on.
            Application.EnableVisualStyles()
        End Sub

        Friend ReadOnly Property NativeColumns As ColumnHeaderCollection
            Get
                Return MyBase.Columns
            End Get
        End Property

        Friend ReadOnly Property NativeGroups As System.Windows.Forms.ListViewGroupCollection
            Get
                Return MyBase.Groups
            End Get
        End Property

        Friend ReadOnly Property NativeItems As System.Windows.Forms.ListView.ListViewItemCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        ''' <summary>
        ''' The checked items, in list order.
        ''' </summary>
        Public Shadows ReadOnly Property CheckedItems As List(Of ListViewItem)
            Get
                Return Items.Where(Function(i) i.Checked).ToList()
            End Get
        End Property

        Public Shadows ReadOnly Property SelectedItems As List(Of ListViewItem)
            Get
                Return Items.Where(Function(i) i.Native.Selected).ToList()
            End Get
        End Property

        Public ReadOnly Property SelectedItem As ListViewItem
            Get
                Return SelectedItems.FirstOrDefault()
            End Get
        End Property

        ' Mono's ListView lays all its rows out again at each row added unless they are added
        ' between BeginUpdate and EndUpdate, so a held layout holds them too.
        Public Shadows Sub SuspendLayout()
            MyBase.SuspendLayout()
            BeginUpdate()
        End Sub

        Public Shadows Sub ResumeLayout()
            EndUpdate()
            MyBase.ResumeLayout()
        End Sub

        Public Function GetClientRect() As Rectangle
            Return ClientRectangle
        End Function

        Protected Overrides Sub OnColumnWidthChanged(ByVal e As ColumnWidthChangedEventArgs)
            MyBase.OnColumnWidthChanged(e)
            RaiseEvent ColumnResized(Me, New LidorSystems.IntegralUI.ObjectEventArgs())
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
