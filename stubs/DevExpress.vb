' Stand-in for the DevExpress WinForms controls (XtraEditors, XtraBars, Utils, LookAndFeel, Skins,
' XtraNavBar), a commercial library that no registry here serves: a small working replacement
' built on the WinForms control that each one resembles, with only the members that the forms use.
' Styling that the designers set (look and feel, skins, appearance, borders, label lines,
' animation) is kept and ignored.

Namespace DevExpress
    ''' <summary>
    ''' A component that the designer adds to the form's container and may initialise.
    ''' </summary>
    Public Class ContainedComponent
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True

        ''' <summary>
        ''' Only the name is stored; the controls keep their WinForms look, where the DevExpress
        ''' method repaints them with that skin.
        ''' </summary>
        Public Sub SetSkinStyle(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub
    End Class

    Public Class DefaultLookAndFeel
        Inherits ContainedComponent
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    Public Class SkinManager
        ' The WinForms forms draw themselves; there is no skin to switch on.
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Enum HorzAlignment
        Center
    End Enum

    Public Enum VertAlignment
        Top
    End Enum

    Public Enum WordWrap
        NoWrap
        Wrap
    End Enum

    Public Class AppearanceOptions
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>
    ''' The collection holds no images and ImageStream only keeps the object it is given, whereas
    ''' the DevExpress ImageCollection loads its images from that stream.
    ''' </summary>
    Public Class ImageCollection
        Inherits ContainedComponent
        Public Property ImageStream As ImageCollectionStreamer

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ToolTipController
        Inherits ContainedComponent
        Private ReadOnly Tips As New ToolTip
        Public Property AllowHtmlText As Boolean

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' The text goes to a plain WinForms ToolTip, so AllowHtmlText has no effect and any markup
        ''' shows as written, where the DevExpress controller renders it when that option is on.
        ''' </summary>
        Public Sub SetToolTip(ByVal control As Control, ByVal text As String)
            Tips.SetToolTip(control, text)
        End Sub

        ''' <summary>
        ''' The body is empty, so the control gets no super tip at all, unlike DevExpress, which
        ''' shows it on hover.
        ''' </summary>
        Public Sub SetSuperTip(ByVal control As Control, ByVal superTip As Object)
        End Sub
    End Class

    Public Class ToolTipControlInfo
        Public Property AllowHtmlText As Boolean
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ProgressAnimationMode
        PingPong
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder
        Simple
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        ''' <summary>
        ''' Every argument is ignored: no button is drawn or added by this constructor, unlike
        ''' DevExpress, where the button keeps its kind, caption, width and image.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean, ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal alignment As DevExpress.Utils.HorzAlignment, ByVal image As Image)
        End Sub
    End Class

    Public Class ImageComboBoxItem
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer

        Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        ''' <summary>
        ''' The drop-down shows only this text; ImageIndex and the editor's SmallImages draw no
        ''' image, unlike the DevExpress image combo box, which paints the indexed image beside the
        ''' description.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        Vertical
        None
    End Enum

    Public Enum LineLocation
        Top
        Bottom
    End Enum

    Public Enum LabelLineOrientation
        Horizontal
    End Enum

    Public Class XtraForm
        Inherits Form
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ContentImage As Image
        Public Property ContentImageAlignement As ContentAlignment

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Private Mode As LabelAutoSizeMode
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property LineColor As Color
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation
        Public Property LineVisible As Boolean

        ' Left alone, the label grows to its text; a set mode keeps the designer's size and wraps.
        Public Sub New()
            AutoSize = True
        End Sub

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return Mode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                Mode = value
                AutoSize = False
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
    End Class

    ''' <summary>
    ''' An editor's Properties. Between BeginInit and EndInit the editor raises no value-changed
    ''' event, as the real editors do.
    ''' </summary>
    Public Class RepositoryItem(Of TOwner As Control)
        Implements ISupportInitialize
        Protected ReadOnly Owner As TOwner
        Friend Initializing As Boolean
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub New(ByVal owner As TOwner)
            Me.Owner = owner
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem(Of CheckEdit)

        Public Sub New(ByVal owner As CheckEdit)
            MyBase.New(owner)
        End Sub

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As RepositoryItemCheckEdit

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
            AutoSize = True
        End Sub

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = CBool(value)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Not Properties.Initializing Then MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItem(Of ImageComboBoxEdit)
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
        Public Property SmallImages As Object

        Public Sub New(ByVal owner As ImageComboBoxEdit)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return Owner.Items
            End Get
        End Property

        ' The designer sets EditValue before it adds the items: it is chosen here, still quietly.
        Public Overrides Sub EndInit()
            Owner.EditValue = Owner.EditValue
            MyBase.EndInit()
        End Sub
    End Class

    Public Class ImageComboBoxEdit
        Inherits ComboBox
        Private Value As Object
        Public ReadOnly Property Properties As RepositoryItemImageComboBox

        Public Sub New()
            Properties = New RepositoryItemImageComboBox(Me)
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        ''' <summary>
        ''' The Value of the chosen item; set, it chooses the item with that Value.
        ''' </summary>
        Public Property EditValue As Object
            Get
                If SelectedItem Is Nothing Then Return Value
                Return CType(SelectedItem, Controls.ImageComboBoxItem).Value
            End Get
            Set(ByVal value As Object)
                Me.Value = value
                For i As Integer = 0 To Items.Count - 1
                    If Object.Equals(CType(Items(i), Controls.ImageComboBoxItem).Value, value) Then SelectedIndex = i
                Next
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not Properties.Initializing Then MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem(Of ProgressBarControl)
        ''' <summary>
        ''' ShowTitle is only stored and no text is drawn on the bar, where the DevExpress bar shows
        ''' its position as a title when this is set.
        ''' </summary>
        Public Property ShowTitle As Boolean

        Public Sub New(ByVal owner As ProgressBarControl)
            MyBase.New(owner)
        End Sub

        Public Property Maximum As Integer
            Get
                Return Owner.Maximum
            End Get
            Set(ByVal value As Integer)
                Owner.Maximum = value
            End Set
        End Property
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As RepositoryItemProgressBar

        Public Sub New()
            Properties = New RepositoryItemProgressBar(Me)
        End Sub

        ''' <summary>
        ''' The bar's value, kept within Minimum and Properties.Maximum.
        ''' </summary>
        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(ByVal value As Integer)
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItem(Of MarqueeProgressBarControl)
        Public Property ProgressAnimationMode As DevExpress.Utils.Drawing.ProgressAnimationMode

        Public Sub New(ByVal owner As MarqueeProgressBarControl)
            MyBase.New(owner)
        End Sub

        Public Property MarqueeAnimationSpeed As Integer
            Get
                Return Owner.MarqueeAnimationSpeed
            End Get
            Set(ByVal value As Integer)
                Owner.MarqueeAnimationSpeed = value
            End Set
        End Property

        ''' <summary>
        ''' The bar moves while this is False.
        ''' </summary>
        Public Property Stopped As Boolean
            Get
                Return Owner.Style <> ProgressBarStyle.Marquee
            End Get
            Set(ByVal value As Boolean)
                Owner.Style = If(value, ProgressBarStyle.Blocks, ProgressBarStyle.Marquee)
            End Set
        End Property
    End Class

    Public Class MarqueeProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
        Public Property EditValue As Object

        Public Sub New()
            Properties = New RepositoryItemMarqueeProgressBar(Me)
            Style = ProgressBarStyle.Marquee
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem(Of TextEdit)

        Public Sub New(ByVal owner As TextEdit)
            MyBase.New(owner)
        End Sub

        Public Property CharacterCasing As CharacterCasing
            Get
                Return Owner.CharacterCasing
            End Get
            Set(ByVal value As CharacterCasing)
                Owner.CharacterCasing = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return Owner.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Owner.ReadOnly = value
            End Set
        End Property
    End Class

    Public Class TextEdit
        Inherits TextBox
        Public ReadOnly Property Properties As RepositoryItemTextEdit

        Public Sub New()
            Properties = New RepositoryItemTextEdit(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars
    Public Enum BarCanDockStyle
        Bottom
    End Enum

    Public Enum BarDockStyle
        Bottom
    End Enum

    Public Enum BarStaticItemSize
        Spring
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    ''' <summary>
    ''' An item of a bar, shown by the ToolStripItem that it holds.
    ''' </summary>
    Public MustInherit Class BarItem
        Inherits Component
        Friend ReadOnly ToolItem As ToolStripItem
        Public Property Id As Integer
        Public Property Name As String

        Protected Sub New(ByVal toolItem As ToolStripItem)
            Me.ToolItem = toolItem
        End Sub

        Public Property Caption As String
            Get
                Return ToolItem.Text
            End Get
            Set(ByVal value As String)
                ToolItem.Text = value
            End Set
        End Property
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property Width As Integer

        Public Sub New()
            MyBase.New(New ToolStripStatusLabel With {.TextAlign = ContentAlignment.MiddleLeft})
        End Sub

        ' Spring, the one size the forms give: the item takes the bar's spare width.
        Public WriteOnly Property AutoSize As BarStaticItemSize
            Set(ByVal value As BarStaticItemSize)
                CType(ToolItem, ToolStripStatusLabel).Spring = True
            End Set
        End Property

        Public Property TextAlignment As StringAlignment
    End Class

    ''' <summary>
    ''' A check box on the bar. A click toggles Checked and raises CheckedChanged, then ItemClick.
    ''' </summary>
    Public Class BarCheckItem
        Inherits BarItem
        Private ReadOnly Box As CheckBox
        Public Event CheckedChanged As ItemClickEventHandler
        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            MyBase.New(New ToolStripControlHost(New CheckBox With {.AutoSize = True, .BackColor = Color.Transparent}))
            Box = CType(CType(ToolItem, ToolStripControlHost).Control, CheckBox)
            AddHandler Box.Click, Sub()
                                      RaiseEvent CheckedChanged(Me, New ItemClickEventArgs())
                                      RaiseEvent ItemClick(Me, New ItemClickEventArgs())
                                  End Sub
        End Sub

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(ByVal value As Boolean)
                If value = Box.Checked Then Return
                Box.Checked = value
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs())
            End Set
        End Property
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem

        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property DrawSizeGrip As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class

    Public Class BarDockControl
        Inherits Control
    End Class

    ''' <summary>
    ''' At EndInit, the status bar's linked items stand in a StatusStrip along the bottom of Form.
    ''' </summary>
    Public Class BarManager
        Inherits ContainedComponent
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property StatusBar As Bar

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' Only the links of StatusBar are placed; the other entries of Bars and DockControls are
        ''' not shown, unlike the DevExpress manager, which docks each bar to the form.
        ''' </summary>
        Public Overrides Sub EndInit()
            Dim strip As New StatusStrip With {.Font = Form.Font}
            For Each link As LinkPersistInfo In StatusBar.LinksPersistInfo
                link.Item.ToolItem.Size = link.Item.ToolItem.GetPreferredSize(Size.Empty)
                strip.Items.Add(link.Item.ToolItem)
            Next
            Form.Controls.Add(strip)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraNavBar
    Public Class NavBarLinkEventArgs
        Inherits EventArgs
    End Class
End Namespace
