' Stand-in for DevComponents.DotNetBar, a control library that no package registry serves.
' Written on Windows Forms from what the calculator calls: the ribbon form and ribbon with its
' tabs, panels painted with their style colours, buttons, item panels with their items, the
' status bar and super tooltips. Enums and style members the designers set are kept as given.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

#Region "Enums"
    Public Enum eBorderSide
        None
        Bottom
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        Sunken
    End Enum

    Public Enum eButtonColor
        BlueMist
        Office2007WithBackground
        OrangeWithBackground
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eDotNetBarStyle
        BlueMist
        Office2007
        VS2005
    End Enum

    Public Enum eGrabHandleStyle
        None
        ResizeHandle
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Image
    End Enum

    Public Enum eImagePosition
        Left
        Top
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eShortcut
        None
        AltF4
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        [Double]
    End Enum

    Public Enum eTooltipColor
        Office2007
        Office2007Top
        Silver
        Yellow
    End Enum
#End Region

#Region "Styles"
    ''' <summary>
    ''' A colour given directly or by a part of the colour scheme; a direct colour wins.
    ''' </summary>
    Public Class StyleColor
        Private _color As Color = Color.Empty
        Private _part As eColorSchemePart = eColorSchemePart.None
        Friend Event Changed As EventHandler

        Public Property Color() As Color
            Get
                Return _color
            End Get
            Set(ByVal value As Color)
                _color = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ColorSchemePart() As eColorSchemePart
            Get
                Return _part
            End Get
            Set(ByVal value As eColorSchemePart)
                _part = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Scheme parts resolve to one fixed set of light-blue colours here, whatever the style is,
        ''' while the library takes them from the colour table of the current style.
        ''' </summary>
        Friend Function Resolve() As Color
            If Not _color.IsEmpty Then Return _color
            Select Case _part
                Case eColorSchemePart.PanelBackground, eColorSchemePart.BarBackground
                    Return Color.FromArgb(227, 239, 255)
                Case eColorSchemePart.PanelBackground2, eColorSchemePart.BarBackground2
                    Return Color.FromArgb(175, 210, 255)
                Case eColorSchemePart.PanelBorder, eColorSchemePart.BarDockedBorder
                    Return Color.FromArgb(101, 147, 207)
                Case eColorSchemePart.PanelText, eColorSchemePart.ItemText
                    Return Color.Black
            End Select
            Return Color.Empty
        End Function
    End Class

    ''' <summary>
    ''' The look of a PanelEx or of an ExpandablePanel's title: a gradient, a border and text.
    ''' </summary>
    Public Class PanelStyle
        Friend Event Changed As EventHandler
        Public ReadOnly Property BackColor1 As New StyleColor
        Public ReadOnly Property BackColor2 As New StyleColor
        Public ReadOnly Property BorderColor As New StyleColor
        Public ReadOnly Property ForeColor As New StyleColor
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property Border As eBorderType
        Public Property CornerType As eCornerType
        Public Property Font As Font
        Public Property GradientAngle As Integer
        Public Property MarginLeft As Integer

        Public Sub New()
            For Each c As StyleColor In New StyleColor() {BackColor1, BackColor2, BorderColor, ForeColor}
                AddHandler c.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
            Next
        End Sub

        Friend Sub Paint(ByVal g As Graphics, ByVal r As Rectangle, ByVal text As String, ByVal font As Font)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 As Color = BackColor1.Resolve()
            Dim c2 As Color = BackColor2.Resolve()
            If c2.IsEmpty Then c2 = c1
            If Not c1.IsEmpty Then
                Using b As New LinearGradientBrush(r, c1, c2, GradientAngle)
                    g.FillRectangle(b, r)
                End Using
            End If
            If Border <> eBorderType.None Then
                Dim bc As Color = BorderColor.Resolve()
                Using p As New Pen(If(bc.IsEmpty, Color.Gray, bc))
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
            If Not String.IsNullOrEmpty(text) Then
                Dim fc As Color = ForeColor.Resolve()
                Using b As New SolidBrush(If(fc.IsEmpty, Color.Black, fc))
                    Using sf As New StringFormat With {.Alignment = Alignment, .LineAlignment = StringAlignment.Center}
                        Dim tr As New Rectangle(r.X + MarginLeft + 2, r.Y, r.Width - MarginLeft - 4, r.Height)
                        g.DrawString(text, If(Me.Font, font), b, tr, sf)
                    End Using
                End Using
            End If
        End Sub
    End Class

    Public Class BackgroundColorBlend
        Public Property Color As Color
        Public Property Position As Single

        Public Sub New(ByVal color As Color, ByVal position As Single)
            Me.Color = color
            Me.Position = position
        End Sub
    End Class

    ''' <summary>
    ''' The look of a ribbon panel or of an item panel's background.
    ''' </summary>
    Public Class ElementStyle
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public ReadOnly Property BackColorBlend As New List(Of BackgroundColorBlend)
        Public Property BackColorGradientAngle As Integer
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColor2 As Color
        Public Property BorderColorLight As Color
        Public Property BorderColorLight2 As Color
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property CornerTypeTopLeft As eCornerType
        Public Property CornerTypeTopRight As eCornerType
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer

        Friend Sub Paint(ByVal g As Graphics, ByVal r As Rectangle, ByVal fallback As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 As Color = If(BackColor.IsEmpty, fallback, BackColor)
            Dim c2 As Color = If(BackColorBlend.Count > 0, BackColorBlend(BackColorBlend.Count - 1).Color, If(BackColor2.IsEmpty, c1, BackColor2))
            Using b As New LinearGradientBrush(r, c1, c2, BackColorGradientAngle)
                g.FillRectangle(b, r)
            End Using
            If Not BorderColor.IsEmpty AndAlso (BorderTop <> eStyleBorderType.None OrElse BorderLeft <> eStyleBorderType.None) Then
                Using p As New Pen(BorderColor)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
        End Sub
    End Class

    Public Class ColorScheme
        Public Property DockSiteBackColorGradientAngle As Integer
    End Class
#End Region

#Region "Panels and buttons"
    Public Class Office2007RibbonForm
        Inherits Form
    End Class

    ''' <summary>
    ''' A panel painting Style's gradient, border and its Text; it repaints when a Style colour
    ''' changes.
    ''' </summary>
    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        ''' <summary>
        ''' Stored but never read in this stub, so the BlueMist, Office2007 and VS2005 styles all
        ''' paint alike, whereas the library changes the panel's look with the chosen style.
        ''' </summary>
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New PanelStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
            AddHandler Style.Changed, Sub(s, e) Invalidate(True)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Style.Paint(e.Graphics, ClientRectangle, Text, Font)
        End Sub
    End Class

    ''' <summary>
    ''' A PanelEx with a title bar showing TitleText in TitleStyle.
    ''' </summary>
    Public Class ExpandablePanel
        Inherits PanelEx
        Private _title As String = ""
        ''' <summary>
        ''' Stored but never read here: the title bar draws no button and the panel never collapses,
        ''' unlike the library's ExpandablePanel, which can be collapsed to its title.
        ''' </summary>
        Public Property ExpandButtonVisible As Boolean
        Public ReadOnly Property TitleStyle As New PanelStyle

        Public Property TitleText() As String
            Get
                Return _title
            End Get
            Set(ByVal value As String)
                _title = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            TitleStyle.Paint(e.Graphics, New Rectangle(0, 0, Width, 26), _title, New Font(Font, FontStyle.Bold))
        End Sub
    End Class

    Public Class RibbonPanel
        Inherits Panel
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Style.Paint(e.Graphics, ClientRectangle, Color.FromArgb(222, 232, 245))
        End Sub
    End Class

    Public Class ButtonX
        Inherits Button
        ''' <summary>
        ''' Both are stored but never read in this stub, so the button keeps the flat Windows Forms
        ''' look rather than the library's colour tables.
        ''' </summary>
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public Property ColorTable As eButtonColor
    End Class
#End Region

#Region "Items"
    ''' <summary>
    ''' The items of a host or of an item. By index or by Name; every change is reported so the
    ''' host can show the items again.
    ''' </summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Friend ReadOnly OwnerItem As BaseItem
        Friend Event Changed As EventHandler

        Friend Sub New(ByVal owner As BaseItem)
            OwnerItem = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As BaseItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = name)
            End Get
        End Property

        Public Sub AddRange(ByVal items As BaseItem())
            For Each i As BaseItem In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            item.Owner = Me
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' An item shown by the control that holds it: its view is made once and kept in step with
    ''' Text and Visible.
    ''' </summary>
    Public Class BaseItem
        Inherits System.ComponentModel.Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Friend View As Control
        Friend Owner As SubItemsCollection
        Friend TooltipOwner As ToolTip
        Friend TooltipText As String
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property BeginGroup As Boolean
        Public Property CanCustomize As Boolean
        Public Property Stretch As Boolean
        Public ReadOnly Property SubItems As SubItemsCollection
        Public Event Click As EventHandler
        Public Event MouseEnter As EventHandler
        Public Event MouseLeave As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub

        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If View IsNot Nothing Then UpdateView()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If View IsNot Nothing Then
                    View.Visible = value
                    If View.Parent IsNot Nothing Then View.Parent.PerformLayout()
                End If
            End Set
        End Property

        Friend Function GetView() As Control
            If View Is Nothing Then
                View = CreateView()
                View.Visible = _visible
                UpdateView()
                If TooltipOwner IsNot Nothing Then TooltipOwner.SetToolTip(View, TooltipText)
                AddHandler View.MouseEnter, Sub(s, e) RaiseEvent MouseEnter(Me, e)
                AddHandler View.MouseLeave, Sub(s, e) RaiseEvent MouseLeave(Me, e)
            End If
            Return View
        End Function

        Friend Overridable Function CreateView() As Control
            Return New Label With {.AutoSize = True}
        End Function

        Friend Overridable Sub UpdateView()
            View.Text = _text
        End Sub

        Friend Overridable Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Private _image As Image
        Private _menu As ContextMenuStrip
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property HoverImage As Image
        Public Property PressedImage As Image
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ImagePosition As eImagePosition
        Public Property ShowSubItems As Boolean = True
        Public Property Size As Size = Size.Empty
        Public ReadOnly Property Shortcuts As New List(Of eShortcut)
        ''' <summary>
        ''' Raised just before the drop-down of the sub-items opens.
        ''' </summary>
        Public Event PopupOpen As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal sName As String, ByVal ItemText As String)
            Name = sName
            Text = ItemText
        End Sub

        Public Property Image() As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                If View IsNot Nothing Then UpdateView()
            End Set
        End Property

        ''' <summary>
        ''' A toolbar button (default style in an item container, no size of its own) shows only
        ''' its image, a blank square where the art is missing; the others show text and image.
        ''' </summary>
        Private ReadOnly Property IconOnly() As Boolean
            Get
                Return ButtonStyle = eButtonStyle.Default AndAlso Size.IsEmpty AndAlso Owner IsNot Nothing _
                    AndAlso TypeOf Owner.OwnerItem Is ItemContainer
            End Get
        End Property

        Friend Overrides Function CreateView() As Control
            Dim b As New Button With {.Name = Name, .FlatStyle = FlatStyle.Flat, .BackColor = Color.White}
            b.FlatAppearance.BorderColor = Color.FromArgb(141, 178, 227)
            AddHandler b.Click, Sub(s, e)
                                    If AutoExpandOnClick AndAlso SubItems.Count > 0 Then ShowDropDown(b) Else OnClick()
                                End Sub
            If SubItems.Count = 0 OrElse Not ShowSubItems OrElse AutoExpandOnClick Then Return b
            ' A split button: its own part clicks, the arrow opens the drop-down.
            Dim split As New Panel With {.Name = Name}
            Dim arrow As New Button With {.Name = Name & "_arrow", .Text = "▾", .Width = 14, .Dock = DockStyle.Right, .FlatStyle = FlatStyle.Flat, .BackColor = Color.White}
            arrow.FlatAppearance.BorderSize = 0
            AddHandler arrow.Click, Sub(s, e) ShowDropDown(arrow)
            b.Dock = DockStyle.Fill
            split.Controls.Add(b)
            split.Controls.Add(arrow)
            Return split
        End Function

        Friend Overrides Sub UpdateView()
            Dim b As Button = If(TypeOf View Is Button, CType(View, Button), CType(View.Controls(0), Button))
            b.Image = _image
            b.Text = If(IconOnly, "", Text)
            b.TextImageRelation = If(ImagePosition = eImagePosition.Top, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            Dim extra As Integer = If(View Is b, 0, 14)
            If Not Size.IsEmpty Then
                View.Size = Size
            ElseIf IconOnly Then
                View.Size = New Size(24 + extra, 24)
            Else
                Dim s As Size = TextRenderer.MeasureText(b.Text, b.Font)
                If _image IsNot Nothing Then s.Width += _image.Width + 4
                View.Size = New Size(s.Width + 16 + extra, Math.Max(24, s.Height + 8))
            End If
        End Sub

        Private Sub ShowDropDown(ByVal anchor As Control)
            RaiseEvent PopupOpen(Me, EventArgs.Empty)
            If _menu Is Nothing Then _menu = New ContextMenuStrip
            _menu.Items.Clear()
            For Each si As BaseItem In SubItems
                If si.BeginGroup AndAlso _menu.Items.Count > 0 Then _menu.Items.Add(New ToolStripSeparator)
                Dim mi As New ToolStripMenuItem(si.Text) With {.Name = si.Name, .Tag = si, .Visible = si.Visible}
                If TypeOf si Is ButtonItem Then mi.Image = CType(si, ButtonItem).Image
                AddHandler mi.Click, Sub(s, e) CType(CType(s, ToolStripMenuItem).Tag, BaseItem).OnClick()
                _menu.Items.Add(mi)
            Next
            anchor.ContextMenuStrip = _menu
            _menu.Show(anchor, New Point(0, anchor.Height))
        End Sub
    End Class

    ''' <summary>
    ''' Text with simple markup: &lt;b&gt; makes it bold, other tags are dropped.
    ''' </summary>
    Public Class LabelItem
        Inherits BaseItem
        Public Property BorderType As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingTop As Integer
        Public Property SingleLineColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Transparent

        Friend Overrides Function CreateView() As Control
            Dim l As New Label With {.Name = Name, .AutoSize = True}
            AddHandler l.Paint, Sub(s, e)
                                    If BorderSide = eBorderSide.Bottom AndAlso Not SingleLineColor.IsEmpty Then
                                        Using p As New Pen(SingleLineColor)
                                            e.Graphics.DrawLine(p, 0, l.Height - 1, l.Width, l.Height - 1)
                                        End Using
                                    End If
                                End Sub
            Return l
        End Function

        Friend Overrides Sub UpdateView()
            ' Every tag is stripped, and a b tag anywhere makes the whole label bold. The library
            ' renders its markup in place, so bold covers only the tagged words, and other tags
            ' such as i or br take effect instead of vanishing.
            View.Text = Regex.Replace(Text, "<[^>]*>", "")
            View.BackColor = BackColor
            View.Padding = New Padding(PaddingLeft, PaddingTop, 0, PaddingBottom)
            If Text.Contains("<b>") Then View.Font = New Font(View.Font, FontStyle.Bold)
        End Sub
    End Class

    ''' <summary>
    ''' Holds sub-items in a row that wraps at the width it is given.
    ''' </summary>
    Public Class ItemContainer
        Inherits BaseItem
        Public Property MinimumSize As Size
        Public Property ResizeItemsToFit As Boolean

        Friend Overrides Function CreateView() As Control
            Return New ItemHost(SubItems) With {.Name = Name}
        End Function

        Friend Overrides Sub UpdateView()
        End Sub
    End Class

    ''' <summary>
    ''' A ribbon tab: clicking it checks it and unchecks the other tabs of its ribbon, shows its
    ''' Panel and hides theirs, then raises Click.
    ''' </summary>
    Public Class RibbonTabItem
        Inherits BaseItem
        Private _checked As Boolean
        Public Property Panel As RibbonPanel

        Public Property Checked() As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                If Panel IsNot Nothing Then Panel.Visible = value
                If View IsNot Nothing Then UpdateView()
            End Set
        End Property

        Friend Overrides Function CreateView() As Control
            Dim b As New Button With {.Name = Name, .FlatStyle = FlatStyle.Flat, .AutoSize = True}
            b.FlatAppearance.BorderColor = Color.FromArgb(141, 178, 227)
            AddHandler b.Click, Sub(s, e) OnClick()
            Return b
        End Function

        Friend Overrides Sub UpdateView()
            View.Text = Text
            View.BackColor = If(_checked, Color.White, Color.FromArgb(191, 219, 255))
        End Sub

        Friend Overrides Sub OnClick()
            If Owner IsNot Nothing Then
                For Each t As RibbonTabItem In Owner.OfType(Of RibbonTabItem)()
                    If t IsNot Me Then t.Checked = False
                Next
            End If
            Checked = True
            MyBase.OnClick()
        End Sub
    End Class
#End Region

#Region "Hosts"
    ''' <summary>
    ''' A panel showing a list of items: in a row that wraps (after an item that stretches, the rest
    ''' go to the right edge) or in a column whose items take the full width.
    ''' </summary>
    Public Class ItemHost
        Inherits Panel
        Public ReadOnly Property Items As SubItemsCollection
        Friend Vertical As Boolean
        Friend Shrink As Boolean

        Friend Sub New(ByVal items As SubItemsCollection)
            Me.Items = items
            AddHandler items.Changed, Sub(s, e)
                                          If IsHandleCreated Then Rebuild()
                                      End Sub
        End Sub

        ''' <summary>
        ''' Views are made once the host has a window, when the designer has set every item.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Private Sub Rebuild()
            SuspendLayout()
            Controls.Clear()
            For Each it As BaseItem In Items
                Controls.Add(it.GetView())
            Next
            ResumeLayout(False)
            PerformLayout()
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Shrink Then
                Size = Arrange(Integer.MaxValue \ 2)
            Else
                Dim used As Size = Arrange(ClientSize.Width)
                If AutoScroll Then AutoScrollMinSize = New Size(0, used.Height)
            End If
        End Sub

        ''' <summary>
        ''' Places the visible views within the given width and returns the size they take.
        ''' </summary>
        Friend Function Arrange(ByVal width As Integer) As Size
            Dim x As Integer = 2, y As Integer = 2, rowH As Integer = 0, maxW As Integer = 0
            Dim origin As Point = AutoScrollPosition
            Dim rest As List(Of BaseItem) = Nothing
            For Each it As BaseItem In Items
                Dim v As Control = it.View
                If v Is Nothing OrElse Not it.Visible Then Continue For
                If rest IsNot Nothing Then
                    rest.Add(it)
                    Continue For
                End If
                If TypeOf v Is ItemHost Then
                    ' A container takes the full width in a column or when it stretches, else the
                    ' width of its items in one row.
                    Dim host As ItemHost = CType(v, ItemHost)
                    host.Shrink = Not (Vertical OrElse it.Stretch)
                    v.Size = If(host.Shrink, host.Arrange(Integer.MaxValue \ 2), New Size(width - 4, host.Arrange(width - 4).Height))
                End If
                If Vertical Then
                    If TypeOf it Is LabelItem Then
                        v.AutoSize = False
                        v.Width = width - 4
                    End If
                    v.Location = New Point(origin.X + 2, origin.Y + y)
                    y += v.Height + 2
                Else
                    If it.BeginGroup AndAlso x > 2 Then x += 4
                    If x > 2 AndAlso x + v.Width > width Then
                        x = 2
                        y += rowH + 2
                        rowH = 0
                    End If
                    v.Location = New Point(origin.X + x, origin.Y + y)
                    x += v.Width + 2
                    rowH = Math.Max(rowH, v.Height)
                    If it.Stretch AndAlso Not TypeOf it Is ItemContainer Then rest = New List(Of BaseItem)
                End If
                maxW = Math.Max(maxW, v.Right - origin.X)
            Next
            If rest IsNot Nothing Then
                Dim right As Integer = width - 2
                For i As Integer = rest.Count - 1 To 0 Step -1
                    right -= rest(i).View.Width
                    rest(i).View.Location = New Point(right, origin.Y + y)
                    right -= 2
                Next
                maxW = width
            End If
            Return New Size(maxW + 2, If(Vertical, y, y + rowH + 2))
        End Function
    End Class

    ''' <summary>
    ''' Shows its Items as a scrolling column (LayoutOrientation Vertical) or a row.
    ''' </summary>
    Public Class ItemPanel
        Inherits ItemHost
        Public Property LicenseKey As String
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        Public Sub New()
            MyBase.New(New SubItemsCollection(Nothing))
            AutoScroll = True
            BackColor = Color.Transparent
        End Sub

        Public Property LayoutOrientation() As eOrientation
            Get
                Return If(Vertical, eOrientation.Vertical, eOrientation.Horizontal)
            End Get
            Set(ByVal value As eOrientation)
                Vertical = (value = eOrientation.Vertical)
                PerformLayout()
            End Set
        End Property

        ''' <summary>
        ''' Scrolls the panel so that the item's view is in sight.
        ''' </summary>
        Public Sub EnsureVisible(ByVal item As BaseItem)
            If item IsNot Nothing AndAlso item.View IsNot Nothing Then ScrollControlIntoView(item.View)
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            BackgroundStyle.Paint(e.Graphics, ClientRectangle, BackColor)
        End Sub
    End Class

    ''' <summary>
    ''' A bar showing its Items in a row, as the status bar does.
    ''' </summary>
    Public Class Bar
        Inherits ItemHost
        Implements System.ComponentModel.ISupportInitialize
        Public Property GrabHandleStyle As eGrabHandleStyle
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            MyBase.New(New SubItemsCollection(Nothing))
            BackColor = Color.FromArgb(191, 219, 255)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' The ribbon: a strip with the quick toolbar items and the Items (tabs first), above the
    ''' panel of the checked tab.
    ''' </summary>
    Public Class RibbonControl
        Inherits Panel
        Private ReadOnly _strip As New Panel With {.Dock = DockStyle.Top, .Height = 30, .BackColor = Color.FromArgb(191, 219, 255)}
        Private ReadOnly _quick As ItemHost
        Private ReadOnly _tabs As ItemHost
        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer
        Public ReadOnly Property Items As New SubItemsCollection(Nothing)
        Public ReadOnly Property QuickToolbarItems As New SubItemsCollection(Nothing)

        Public Sub New()
            _quick = New ItemHost(QuickToolbarItems) With {.Dock = DockStyle.Left, .Width = 60}
            _tabs = New ItemHost(Items) With {.Dock = DockStyle.Fill}
            _strip.Controls.Add(_tabs)
            _strip.Controls.Add(_quick)
            Controls.Add(_strip)
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' Docked last in the collection means laid out first, so the strip keeps the top.
            _strip.SendToBack()
        End Sub
    End Class
#End Region

#Region "Tooltips"
    Public Class SuperTooltipInfo
        Public Property HeaderText As String
        Public Property BodyText As String

        ''' <summary>
        ''' Only the header and body are kept. The footer text, both images and the colour are
        ''' ignored in this stub, while the library shows them in the tooltip.
        ''' </summary>
        Public Sub New(ByVal headerText As String, ByVal footerText As String, ByVal bodyText As String, _
                       ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor)
            Me.HeaderText = headerText
            Me.BodyText = bodyText
        End Sub
    End Class

    ''' <summary>
    ''' Shows a header and a body for a control or an item.
    ''' </summary>
    Public Class SuperTooltip
        Inherits ToolTip
        ''' <summary>
        ''' These are stored but never read here. The tooltip is a plain Windows Forms tooltip,
        ''' sized and placed by the system, whereas the library draws its own tooltip window using
        ''' them.
        ''' </summary>
        Public Property DefaultFont As Font
        Public Property LicenseKey As String
        Public Property MinimumTooltipSize As Size
        Public Property PositionBelowControl As Boolean

        Public Sub New()
            ShowAlways = True
        End Sub

        Public Sub SetSuperTooltip(ByVal target As Object, ByVal info As SuperTooltipInfo)
            ' The header and body are joined as two lines of plain text, so the header is not set
            ' apart by its font as it is in the library's tooltip.
            Dim text As String = If(String.IsNullOrEmpty(info.BodyText), info.HeaderText, info.HeaderText & vbCrLf & info.BodyText)
            If TypeOf target Is BaseItem Then
                Dim it As BaseItem = CType(target, BaseItem)
                it.TooltipOwner = Me
                it.TooltipText = text
                If it.View IsNot Nothing Then SetToolTip(it.View, text)
            Else
                SetToolTip(CType(target, Control), text)
            End If
        End Sub
    End Class
#End Region

End Namespace
