' Stands in for DevComponents DotNetBar (namespace DevComponents.DotNetBar): OfficeForm, PanelEx, LabelX, ButtonX,
' ButtonItem, the tab controls (TabControl, TabStrip, SuperTabControl and their items and panels) and the style
' settings the designers set. Built on plain Windows Forms; settings that only style are plain properties.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar
    Public Enum eCornerType : Square : End Enum
    Public Enum eStyleBorderType : None : Solid : End Enum
    Public Enum eBorderType : None : SingleLine : End Enum
    <Flags> Public Enum eBorderSide : None = 0 : Left = 1 : Right = 2 : Top = 4 : Bottom = 8 : End Enum
    Public Enum eDotNetBarStyle : OfficeXP : Office2003 : VS2005 : Office2007 : Windows7 : Office2010 : Metro : Office2016 : StyleManagerControlled : End Enum
    Public Enum eButtonColor : Flat : Orange : OrangeWithBackground : BlueWithBackground : Office2007WithBackground : BlueOrb : DarkGreen : End Enum
    Public Enum eColorSchemePart : None : BarBackground : BarBackground2 : BarDockedBorder : ItemText : PanelBackground : PanelBackground2 : PanelBorder : PanelText : End Enum
    Public Enum eTabLayoutType : SingleLine : FixedWithNavigationBox : MultilineWithNavigationBox : MultilineNoNavigationBox : MultiLineFit : End Enum
    Public Enum eTabStripStyle : Classic2003 : VS2005 : VS2005Document : Office2007Document : Office2007Dock : Office2010Dock : End Enum
    Public Enum eTabStripAlignment : Top : Bottom : Left : End Enum
    Public Enum eShortcut : AltDown : End Enum
    Public Enum eImagePosition : Left : Right : Top : End Enum
    Public Enum eMenuVisibility : VisibleAlways : End Enum

    ' A colour given outright or by the part of the colour scheme it takes.
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
        Friend Function Resolve() As Color
            If Not Color.IsEmpty Then Return Color
            Select Case ColorSchemePart
                ' Scheme parts map to fixed system colours here, unlike DotNetBar, which takes
                ' them from the active colour scheme of the chosen style. Parts not listed give
                ' Color.Empty, so the caller's own fallback applies.
                Case eColorSchemePart.PanelBackground, eColorSchemePart.BarBackground : Return SystemColors.Control
                Case eColorSchemePart.PanelBackground2, eColorSchemePart.BarBackground2 : Return SystemColors.ControlLight
                Case eColorSchemePart.PanelBorder, eColorSchemePart.BarDockedBorder : Return SystemColors.ControlDark
                Case eColorSchemePart.PanelText, eColorSchemePart.ItemText : Return SystemColors.ControlText
            End Select
            Return Color.Empty
        End Function
    End Class

    ' Style of a PanelEx: gradient background, border and the panel's text.
    Public Class ItemStyle
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property BorderWidth As Integer = 1
        Public Property GradientAngle As Integer
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property Font As Font
        Public Property MarginLeft As Integer
    End Class

    ' Background and border settings of the DotNetBar controls (styling only).
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderColor As Color
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopColorSchemePart As eColorSchemePart
    End Class

    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' Only stored here; the window frame never changes, unlike DotNetBar's OfficeForm, where
        ''' this setting switches the glass frame on or off.
        ''' </summary>
        Public Property EnableGlass As Boolean = True
    End Class

    ' A panel that paints its Style: gradient background, border and its Text.
    Public Class PanelEx
        Inherits Panel
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub
        Public ReadOnly Property Style As New ItemStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e) : Invalidate()
        End Sub
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Dim c1 = Style.BackColor1.Resolve(), c2 = Style.BackColor2.Resolve()
            If c1.IsEmpty OrElse ClientRectangle.Width <= 0 OrElse ClientRectangle.Height <= 0 Then MyBase.OnPaintBackground(e) : Return
            If c2.IsEmpty Then c2 = c1
            Using b As New LinearGradientBrush(ClientRectangle, c1, c2, Style.GradientAngle)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            If Style.Border <> eBorderType.None Then
                Dim bc = Style.BorderColor.Resolve()
                Using p As New Pen(If(bc.IsEmpty, SystemColors.ControlDark, bc), Math.Max(1, Style.BorderWidth))
                    Dim w = CInt(p.Width), h = w \ 2
                    Dim l = r.Left + h, t = r.Top + h, rt = r.Right - 1 - (w - 1 - h), bt = r.Bottom - 1 - (w - 1 - h)
                    If (Style.BorderSide And eBorderSide.Left) <> 0 Then e.Graphics.DrawLine(p, l, t, l, bt)
                    If (Style.BorderSide And eBorderSide.Right) <> 0 Then e.Graphics.DrawLine(p, rt, t, rt, bt)
                    If (Style.BorderSide And eBorderSide.Top) <> 0 Then e.Graphics.DrawLine(p, l, t, rt, t)
                    If (Style.BorderSide And eBorderSide.Bottom) <> 0 Then e.Graphics.DrawLine(p, l, bt, rt, bt)
                End Using
                r.Inflate(-Style.BorderWidth, -Style.BorderWidth)
            End If
            If Text = "" Then Return
            r = New Rectangle(r.X + Style.MarginLeft, r.Y, r.Width - Style.MarginLeft, r.Height)
            Dim fc = Style.ForeColor.Resolve()
            Using b As New SolidBrush(If(fc.IsEmpty, ForeColor, fc)), sf As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}
                e.Graphics.DrawString(Text, If(Style.Font, Font), b, r, sf)
            End Using
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
            BackColor = Color.Transparent
        End Sub
        ''' <summary>
        ''' Nothing in this stub paints BackgroundStyle or the Symbol settings below it, so the
        ''' label shows only its text. DotNetBar's LabelX draws both the styled background and the
        ''' symbol.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ImagePosition As eImagePosition
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single

        Public Property FontBold As Boolean
            Get
                Return Font.Bold
            End Get
            Set(value As Boolean)
                Font = New Font(Font, If(value, Font.Style Or FontStyle.Bold, Font.Style And Not FontStyle.Bold))
            End Set
        End Property
        ' Horizontal (TextAlignment) and vertical (TextLineAlignment) placement of the text.
        Public Property TextAlignment As StringAlignment
            Get
                Return Part(TextAlign, 1)
            End Get
            Set(value As StringAlignment)
                TextAlign = Align(value, TextLineAlignment)
            End Set
        End Property
        Public Property TextLineAlignment As StringAlignment
            Get
                Return Part(TextAlign, 0)
            End Get
            Set(value As StringAlignment)
                TextAlign = Align(TextAlignment, value)
            End Set
        End Property
        Private Shared Function Part(a As ContentAlignment, horizontal As Integer) As StringAlignment
            Dim i = CInt(Math.Log(CInt(a), 2)) ' ContentAlignment is one bit of 4 per row: bit = row * 4 + column
            Return CType(If(horizontal = 1, i Mod 4, i \ 4), StringAlignment)
        End Function
        Private Shared Function Align(h As StringAlignment, v As StringAlignment) As ContentAlignment
            Return CType(1 << (CInt(v) * 4 + CInt(h)), ContentAlignment)
        End Function
    End Class

    Public Class RoundRectangleShapeDescriptor
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The corner size is ignored and no shape is applied to the button. In DotNetBar this
        ''' descriptor rounds the button's corners by that size.
        ''' </summary>
        Public Sub New(cornerSize As Integer)
        End Sub
    End Class

    ' A button; with sub-items it shows a drop-down arrow at its right edge that opens them as a menu.
    Public Class ButtonX
        Inherits Button
        Private _arrowHit As Boolean, _tip As System.Windows.Forms.ToolTip, _tipText As String = "", _menu As ContextMenuStrip
        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub
        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property ShowSubItems As Boolean = True
        ''' <summary>
        ''' ColorTable, Style, Shape and the Symbol settings are only stored, so the button paints
        ''' as a plain Windows Forms button plus the drop-down arrow. DotNetBar's ButtonX draws its
        ''' colours, shape and symbol from them.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
        Public Property Tooltip As String
            Get
                Return _tipText
            End Get
            Set(value As String)
                _tipText = value
                If _tip Is Nothing Then _tip = New System.Windows.Forms.ToolTip
                _tip.SetToolTip(Me, value)
            End Set
        End Property

        Private ReadOnly Property HasMenu As Boolean
            Get
                Return ShowSubItems AndAlso SubItems.Any(Function(i) i.Visible)
            End Get
        End Property
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _arrowHit = HasMenu AndAlso e.X >= Width - 14
            MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            If _arrowHit Then
                _arrowHit = False
                If _menu Is Nothing Then _menu = New ContextMenuStrip
                _menu.Items.Clear()
                BaseItem.FillMenu(_menu.Items, SubItems)
                _menu.Show(Me, New Point(0, Height))
                Return
            End If
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not HasMenu Then Return
            Dim x = Width - 10, y = Height \ 2 - 1
            Using b As New SolidBrush(ForeColor)
                e.Graphics.FillPolygon(b, {New Point(x - 3, y), New Point(x + 4, y), New Point(x, y + 4)})
            End Using
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _tip IsNot Nothing Then _tip.Dispose()
            If disposing AndAlso _menu IsNot Nothing Then _menu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class ColorPickerButton
        Inherits ButtonX
        Public Property SelectedColorImageRectangle As Rectangle
        Public Property SelectedColor As Color
    End Class

    ' The items a button, strip or tab control holds; the owner repaints when they change.
    Public Class SubItemsCollection
        Inherits ObjectModel.Collection(Of BaseItem)
        Private ReadOnly _owner As Object
        Friend Sub New(owner As Object)
            _owner = owner
        End Sub
        Public Sub AddRange(items As BaseItem())
            For Each i In items : Add(i) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Owner = TryCast(_owner, TabStrip)
            If item.Owner IsNot Nothing Then item.Owner.ItemsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            item.Owner = Nothing
            If TypeOf _owner Is TabStrip Then CType(_owner, TabStrip).ItemRemoved(item)
        End Sub
        Protected Overrides Sub ClearItems()
            Dim items = ToList()
            MyBase.ClearItems()
            For Each i In items
                i.Owner = Nothing
                If TypeOf _owner Is TabStrip Then CType(_owner, TabStrip).ItemRemoved(i)
            Next
        End Sub
    End Class

    ' An item of a bar, menu or tab strip: a name, a text, sub-items and a Click.
    Public Class BaseItem
        Inherits Component
        Private _text As String = "", _visible As Boolean = True
        Friend Owner As TabStrip
        Public Event Click As EventHandler
        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub
        Public Property Name As String = ""
        Public Property GlobalItem As Boolean = True
        Public Property Tag As Object
        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If Owner IsNot Nothing Then Owner.ItemsChanged()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.ItemsChanged()
            End Set
        End Property
        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
        ' Menu entries for items (shown when a ButtonX or ButtonItem opens its sub-items).
        Friend Shared Sub FillMenu(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem))
            For Each i In items
                If Not i.Visible Then Continue For
                Dim b = TryCast(i, ButtonItem)
                If b IsNot Nothing AndAlso b.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                Dim mi As New ToolStripMenuItem(i.Text)
                Dim it = i
                AddHandler mi.Click, Sub() it.RaiseClick()
                If b Is Nothing OrElse b.ShowSubItems Then FillMenu(mi.DropDownItems, i.SubItems)
                target.Add(mi)
            Next
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Property BeginGroup As Boolean
        Public Property ShowSubItems As Boolean = True
        Public Property ImagePaddingVertical As Integer
        Public Property ImagePosition As eImagePosition
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
    End Class

    Public Class ControlContainerItem
        Inherits BaseItem
        Public Property AllowItemResize As Boolean = True
        Public Property MenuVisibility As eMenuVisibility
    End Class

    ' A tab: selecting it shows its AttachedControl and hides the other tabs' controls.
    Public Class TabItem
        Inherits BaseItem
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            container?.Add(Me)
        End Sub
        Public Property AttachedControl As Control
        Public Property BackColor As Color
        Public Property TextColor As Color
        Public ReadOnly Property IsSelected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
        End Property
    End Class

    Public Class SuperTabItem
        Inherits TabItem
    End Class

    Public Class TabControlPanel
        Inherits PanelEx
        Public Property TabItem As TabItem
    End Class

    Public Class SuperTabControlPanel
        Inherits TabControlPanel
    End Class

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly OldTab As TabItem
        Public Sub New(oldTab As TabItem)
            Me.OldTab = oldTab
        End Sub
    End Class

    Public Class TabStripTabChangingEventArgs
        Inherits EventArgs
        Public ReadOnly NewTab As TabItem
        Public Cancel As Boolean
        Public Sub New(newTab As TabItem)
            Me.NewTab = newTab
        End Sub
    End Class

    ' A strip of tabs (and, on a SuperTabControl, buttons). Clicking a tab selects it: SelectedTabChanging
    ' (which may cancel), then the attached controls switch and SelectedTabChanged follows. The first tab
    ' added (or the one SelectedTabIndex named beforehand) is selected without events.
    Public Class TabStrip
        Inherits Control
        Implements ISupportInitialize
        Private _sel As TabItem, _pending As Integer, _align As eTabStripAlignment
        Friend TabFontValue As Font
        Public Event SelectedTabChanging(sender As Object, e As TabStripTabChangingEventArgs)
        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)
        Public Sub New()
            Tabs = New SubItemsCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.Selectable, False)
        End Sub
        Public ReadOnly Property Tabs As SubItemsCollection
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        ''' <summary>
        ''' CanReorderTabs and CloseButtonVisible are only stored here: tabs cannot be dragged and
        ''' no close button is drawn, unlike DotNetBar's tab strip, which supports both.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property CloseButtonVisible As Boolean
        Public Property AutoHideSystemBox As Boolean = True
        Public Property MultiLinePanelAlignSelectedTab As Boolean
        Public Property AutoSelectAttachedControl As Boolean = True
        Public Property SelectedTabFont As Font
        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _align
            End Get
            Set(value As eTabStripAlignment)
                _align = value : ItemsChanged()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return _sel
            End Get
            Set(value As TabItem)
                If value Is Nothing OrElse Tabs.Contains(value) Then DoSelect(value) Else _sel = value
            End Set
        End Property
        Public Property SelectedTabIndex As Integer
            Get
                Return If(_sel Is Nothing, -1, Tabs.IndexOf(_sel))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Tabs.Count Then
                    DoSelect(TryCast(Tabs(value), TabItem))
                ElseIf _sel Is Nothing OrElse value < 0 Then
                    _pending = value : If value < 0 Then DoSelect(Nothing)
                End If
            End Set
        End Property

        Private Sub DoSelect(t As TabItem)
            If t Is _sel Then Return
            Dim old = _sel
            If old IsNot Nothing AndAlso t IsNot Nothing Then
                Dim ce As New TabStripTabChangingEventArgs(t)
                RaiseEvent SelectedTabChanging(Me, ce)
                If ce.Cancel OrElse _sel IsNot old Then Return
            End If
            _sel = t
            ItemsChanged()
            If old IsNot Nothing AndAlso t IsNot Nothing Then RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old))
        End Sub

        Friend Sub ItemRemoved(item As BaseItem)
            If item Is _sel Then _sel = Nothing : _pending = 0
            ItemsChanged()
        End Sub
        ' Called whenever tabs, their texts or the selection change: picks the first tab when none is
        ' selected, shows the selected tab's control and hides the others, and repaints.
        Friend Sub ItemsChanged()
            If _sel Is Nothing AndAlso _pending >= 0 AndAlso _pending < Tabs.Count Then _sel = TryCast(Tabs(_pending), TabItem)
            If AutoSelectAttachedControl Then
                For Each t In Tabs.OfType(Of TabItem)()
                    If t.AttachedControl Is Nothing OrElse t Is _sel Then Continue For
                    t.AttachedControl.Visible = False
                Next
                If _sel IsNot Nothing AndAlso _sel.AttachedControl IsNot Nothing AndAlso _sel.Visible Then
                    _sel.AttachedControl.Visible = True : _sel.AttachedControl.BringToFront()
                End If
            End If
            UpdateBand()
            Invalidate()
        End Sub

        Friend Overridable Sub UpdateBand()
        End Sub
        Friend ReadOnly Property BandSize As Integer
            Get
                If _align = eTabStripAlignment.Left Then
                    Dim w = 40
                    For Each i In Tabs
                        If i.Visible Then w = Math.Max(w, TextRenderer.MeasureText(i.Text, TabFontFor(i)).Width + 12)
                    Next
                    Return Math.Min(w, 160)
                End If
                Return Math.Max(Font.Height, If(SelectedTabFont, Font).Height) + 10
            End Get
        End Property
        ' The area the tabs are drawn in: the whole strip here, a band along one side on a TabControl.
        Friend Overridable ReadOnly Property StripBounds As Rectangle
            Get
                Return ClientRectangle
            End Get
        End Property
        Private Function TabFontFor(i As BaseItem) As Font
            If i Is _sel AndAlso SelectedTabFont IsNot Nothing Then Return SelectedTabFont
            Return If(TabFontValue, Font)
        End Function

        ' Bounds of each visible item, left to right (top to bottom on a Left strip), squeezed to fit.
        Private Function TabBounds() As List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim res As New List(Of KeyValuePair(Of BaseItem, Rectangle))
            Dim r = StripBounds, items = Tabs.Where(Function(i) i.Visible).ToList()
            If items.Count = 0 Then Return res
            If _align = eTabStripAlignment.Left Then
                Dim h = Math.Min(Font.Height + 10, Math.Max(1, r.Height \ items.Count)), y = r.Top + 2
                For Each i In items
                    res.Add(New KeyValuePair(Of BaseItem, Rectangle)(i, New Rectangle(r.Left + 1, y, r.Width - 2, h))) : y += h
                Next
                Return res
            End If
            Dim widths = items.Select(Function(i) TextRenderer.MeasureText(i.Text, TabFontFor(i)).Width + 16).ToList()
            Dim total = widths.Sum(), avail = r.Width - 4, x = r.Left + 2
            For n = 0 To items.Count - 1
                Dim w = If(total > avail, CInt(widths(n) * avail / total), widths(n))
                res.Add(New KeyValuePair(Of BaseItem, Rectangle)(items(n), New Rectangle(x, r.Top + 2, w, r.Height - 3))) : x += w
            Next
            Return res
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(If(BackColor = Color.Transparent, SystemColors.Control, BackColor))
            For Each kv In TabBounds()
                Dim i = kv.Key, r = kv.Value, t = TryCast(i, TabItem)
                Dim back = If(i Is _sel, SystemColors.Window, If(t IsNot Nothing AndAlso Not t.BackColor.IsEmpty, t.BackColor, SystemColors.ControlLight))
                If t Is Nothing Then back = SystemColors.Control
                Using b As New SolidBrush(back) : g.FillRectangle(b, r) : End Using
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim fc = If(t IsNot Nothing AndAlso Not t.TextColor.IsEmpty AndAlso i IsNot _sel, t.TextColor, ForeColor)
                TextRenderer.DrawText(g, i.Text, TabFontFor(i), r, fc, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            For Each kv In TabBounds()
                If Not kv.Value.Contains(e.Location) Then Continue For
                If TypeOf kv.Key Is TabItem Then DoSelect(CType(kv.Key, TabItem)) Else kv.Key.RaiseClick()
                Return
            Next
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e) : ItemsChanged()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ItemsChanged()
        End Sub
    End Class

    ' Tab colours set by the designers (styling only).
    Public Class TabColorScheme
        ''' <summary>
        ''' Nothing in this stub reads these colours; OnPaint draws the tabs in system colours or
        ''' the tab's own BackColor instead. DotNetBar paints tabs and panels from this scheme.
        ''' </summary>
        Public ReadOnly Property TabItemBackgroundColorBlend As New List(Of BackgroundColorBlend)
        Public ReadOnly Property TabItemHotBackgroundColorBlend As New List(Of BackgroundColorBlend)
        Public ReadOnly Property TabItemSelectedBackgroundColorBlend As New List(Of BackgroundColorBlend)
        Public Property TabBackground As Color
        Public Property TabBackground2 As Color
        Public Property TabBorder As Color
        Public Property TabItemBackground As Color
        Public Property TabItemBorder As Color
        Public Property TabItemHotBorderDark As Color
        Public Property TabItemHotBorderLight As Color
        Public Property TabItemSelectedBorderDark As Color
        Public Property TabItemSelectedBorderLight As Color
        Public Property TabPanelBackground As Color
        Public Property TabPanelBackground2 As Color
        Public Property TabPanelBorder As Color
    End Class

    ' A colour stop of a tab gradient (styling only).
    Public Class BackgroundColorBlend
        ''' <summary>
        ''' Both the colour and the position are dropped, so gradient stops added to a
        ''' TabColorScheme keep no data. DotNetBar's BackgroundColorBlend keeps them as Color and
        ''' Position.
        ''' </summary>
        Public Sub New(color As Color, position As Single)
        End Sub
    End Class

    ' A tab strip along one side (TabAlignment) with the tab panels filling the rest.
    Public Class TabControl
        Inherits TabStrip
        Private _band As Integer = -1
        Public ReadOnly Property ColorScheme As New TabColorScheme
        Friend Overrides Sub UpdateBand()
            If _band = BandSize Then Return
            _band = BandSize
            PerformLayout()
        End Sub
        Friend Overrides ReadOnly Property StripBounds As Rectangle
            Get
                Dim r = ClientRectangle, s = BandSize
                Select Case TabAlignment
                    Case eTabStripAlignment.Bottom : Return New Rectangle(0, r.Height - s, r.Width, s)
                    Case eTabStripAlignment.Left : Return New Rectangle(0, 0, s, r.Height)
                End Select
                Return New Rectangle(0, 0, r.Width, s)
            End Get
        End Property
        ' The panels dock into what the strip leaves free.
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = ClientRectangle, s = BandSize
                Select Case TabAlignment
                    Case eTabStripAlignment.Bottom : Return New Rectangle(0, 0, r.Width, Math.Max(0, r.Height - s))
                    Case eTabStripAlignment.Left : Return New Rectangle(s, 0, Math.Max(0, r.Width - s), r.Height)
                End Select
                Return New Rectangle(0, s, r.Width, Math.Max(0, r.Height - s))
            End Get
        End Property
    End Class

    ' The control box of a SuperTabControl (its menu and close boxes).
    Public Class SuperTabControlBox
        Inherits BaseItem
        ''' <summary>
        ''' These boxes are never drawn or clicked in this stub, unlike a DotNetBar SuperTabControl,
        ''' which shows its menu and close boxes on the strip.
        ''' </summary>
        Public ReadOnly Property MenuBox As New BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
    End Class

    ' A tab control whose strip may also hold buttons (ButtonItem), which raise Click.
    Public Class SuperTabControl
        Inherits TabControl
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabFont As Font
            Get
                Return If(TabFontValue, Font)
            End Get
            Set(value As Font)
                TabFontValue = value : ItemsChanged()
            End Set
        End Property
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Class TextBoxX
        Inherits TextBox
        ''' <summary>
        ''' The border style is only stored and never painted, so the box keeps the standard TextBox
        ''' border. DotNetBar's TextBoxX draws its border from these settings.
        ''' </summary>
        Public ReadOnly Property Border As New ElementStyle
        Public Property PreventEnterBeep As Boolean
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If PreventEnterBeep AndAlso e.KeyChar = ChrW(13) AndAlso Not Multiline Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ' A combo box that draws its own items (the designers set DrawMode OwnerDrawFixed).
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim fc = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, If(Enabled, ForeColor, SystemColors.GrayText))
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, fc, TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Shadows Property Style As eDotNetBarStyle
        ''' <summary>
        ''' ChunkColor is routed to ForeColor, which a Windows Forms ProgressBar ignores while
        ''' visual styles are on, so the bar keeps the system colour. DotNetBar's ProgressBarX
        ''' paints its chunks in this colour.
        ''' </summary>
        Public Property ChunkColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class
End Namespace
