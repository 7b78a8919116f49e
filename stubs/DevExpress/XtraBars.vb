' Stand-in for the DevExpress UI suite's toolbar package (DevExpress.XtraBars), not available here:
' bar manager, bars and bar items built as real Windows Forms ToolStrips with shortcut keys.
Imports System.ComponentModel

Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None = 0
        Top = 1
    End Enum
    Public Enum BarItemLinkAlignment
        [Default] = 0
        Right = 1
    End Enum
    Public Enum BarItemPaintStyle
        Standard = 0
        CaptionInMenu = 1
    End Enum
    Public Enum BarLinkUserDefines
        None = 0
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(ByVal oItem As BarItem)
            Item = oItem
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(ByVal kKey As Keys)
            Key = kKey
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public Sub New(ByVal oItem As BarItem, Optional ByVal bBeginGroup As Boolean = False)
            Item = oItem
            BeginGroup = bBeginGroup
        End Sub
        ' The user-define flag and the second Boolean only matter to the designer's customisation.
        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal bFlag As Boolean, ByVal oItem As BarItem, ByVal bBeginGroup As Boolean)
            Me.New(oItem, bBeginGroup)
        End Sub
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
        ' Adds one tool per link (with a separator before each group) to a toolbar or drop-down.
        Friend Sub BuildInto(ByVal items As ToolStripItemCollection, ByVal bMenu As Boolean)
            For Each oLink As LinkPersistInfo In Me
                If oLink.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
                items.Add(oLink.Item.CreateTool(bMenu))
            Next
        End Sub
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
    End Class
    Public Class Bars
        Inherits List(Of Bar)
    End Class

    Public Class BarDockControl
        Inherits Panel
    End Class
    Public Class BarDockControls
        Inherits List(Of BarDockControl)
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property OptionsBar As New BarOptions
        Public Property Text As String = ""
        Friend oToolStrip As ToolStrip
    End Class

    Public Class BarItem
        Inherits Component
        Public Event ItemClick As ItemClickEventHandler
        Private strCaption As String = ""
        Private bEnabled As Boolean = True
        Private bVisible As Boolean = True
        Private imgGlyph As Image
        Private strGlyphPath As String = ""
        Friend ReadOnly lTools As New List(Of ToolStripItem)

        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property ItemShortcut As BarShortcut
        Public Property Alignment As BarItemLinkAlignment
        Public Property OwnFont As Font
        Public Property UseOwnFont As Boolean
        Public Property PaintStyle As BarItemPaintStyle

        Public Property Caption As String
            Get
                Return strCaption
            End Get
            Set(ByVal value As String)
                strCaption = If(value, "")
                RefreshTools()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal value As Boolean)
                bEnabled = value
                RefreshTools()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(ByVal value As Boolean)
                bVisible = value
                RefreshTools()
            End Set
        End Property
        Public Property Glyph As Image
            Get
                Return imgGlyph
            End Get
            Set(ByVal value As Image)
                imgGlyph = value
                RefreshTools()
            End Set
        End Property
        ' Image file for the glyph; a file that does not exist leaves the current glyph.
        Public Property GlyphPath As String
            Get
                Return strGlyphPath
            End Get
            Set(ByVal value As String)
                strGlyphPath = If(value, "")
                If strGlyphPath <> "" AndAlso IO.File.Exists(strGlyphPath) Then Glyph = Image.FromFile(strGlyphPath)
            End Set
        End Property

        Protected Friend Overridable ReadOnly Property ToolChecked As Boolean
            Get
                Return False
            End Get
        End Property

        ' Raises ItemClick (toolbar click, menu click or shortcut key).
        Protected Friend Overridable Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Overridable Function CreateTool(ByVal bMenu As Boolean) As ToolStripItem
            Dim t As ToolStripItem = If(bMenu, CType(New ToolStripMenuItem, ToolStripItem), New ToolStripButton)
            AddHandler t.Click, Sub(s, e) PerformClick()
            Return AddTool(t)
        End Function

        Friend Function AddTool(ByVal t As ToolStripItem) As ToolStripItem
            t.Name = Name
            t.Tag = Me
            lTools.Add(t)
            UpdateTool(t)
            Return t
        End Function

        Protected Sub RefreshTools()
            For Each t As ToolStripItem In lTools
                UpdateTool(t)
            Next
        End Sub

        Private Sub UpdateTool(ByVal t As ToolStripItem)
            Dim bMenu As Boolean = TypeOf t Is ToolStripMenuItem
            Dim bImage As Boolean = imgGlyph IsNot Nothing AndAlso imgGlyph.Width > 2
            t.Text = strCaption
            t.ToolTipText = strCaption
            t.Image = If(bImage, imgGlyph, Nothing)
            If bMenu OrElse Not bImage Then
                t.DisplayStyle = If(bImage, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Text)
            Else
                t.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
            t.Enabled = bEnabled
            t.Visible = bVisible
            If Alignment = BarItemLinkAlignment.Right Then t.Alignment = ToolStripItemAlignment.Right
            If UseOwnFont AndAlso OwnFont IsNot Nothing Then t.Font = OwnFont
            If TypeOf t Is ToolStripMenuItem Then DirectCast(t, ToolStripMenuItem).Checked = ToolChecked
            If TypeOf t Is ToolStripButton Then DirectCast(t, ToolStripButton).Checked = ToolChecked
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New LinksInfo

        Friend Overrides Function CreateTool(ByVal bMenu As Boolean) As ToolStripItem
            Dim t As ToolStripDropDownItem = If(bMenu, CType(New ToolStripMenuItem, ToolStripDropDownItem), New ToolStripDropDownButton)
            LinksPersistInfo.BuildInto(t.DropDownItems, True)
            Return AddTool(t)
        End Function
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private ctlForm As Control
        Private bInInit As Boolean
        Private bBuilt As Boolean

        Public Property AllowCustomization As Boolean = True
        Public ReadOnly Property Bars As New Bars
        Public ReadOnly Property DockControls As New BarDockControls
        Public ReadOnly Property Items As New BarItems
        Public Property MaxItemId As Integer

        ' The form whose bars this manager shows; its keys are previewed for the item shortcuts.
        Public Property Form As Control
            Get
                Return ctlForm
            End Get
            Set(ByVal value As Control)
                If ctlForm IsNot Nothing Then
                    RemoveHandler ctlForm.KeyDown, AddressOf Form_KeyDown
                    RemoveHandler ctlForm.HandleCreated, AddressOf Form_HandleCreated
                End If
                ctlForm = value
                If ctlForm Is Nothing Then Return
                If TypeOf ctlForm Is System.Windows.Forms.Form Then DirectCast(ctlForm, System.Windows.Forms.Form).KeyPreview = True
                AddHandler ctlForm.KeyDown, AddressOf Form_KeyDown
                AddHandler ctlForm.HandleCreated, AddressOf Form_HandleCreated
                If Not bInInit AndAlso ctlForm.IsHandleCreated Then BuildBars()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            bInInit = False
            BuildBars()
        End Sub

        Private Sub Form_HandleCreated(ByVal sender As Object, ByVal e As EventArgs)
            If Not bInInit Then BuildBars()
        End Sub

        ' Turns every bar into a ToolStrip docked at the top of the form (inside the top dock control).
        Private Sub BuildBars()
            ' Bars are built only once, at the first EndInit or handle creation that finds a form,
            ' so bars or links added later never reach a ToolStrip in this stub; DevExpress shows
            ' bars added at run time.
            If bBuilt OrElse ctlForm Is Nothing Then Return
            bBuilt = True
            Dim aDocks() As DockStyle = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}
            For i As Integer = 0 To Math.Min(DockControls.Count, 4) - 1
                DockControls(i).Dock = aDocks(i)
                DockControls(i).Size = New Size(0, 0)
            Next
            For Each oBar As Bar In Bars
                ' Every bar is docked at the top, inside the first dock control when there is one,
                ' whatever its DockStyle, DockRow, DockCol and OptionsBar say in this stub,
                ' whereas DevExpress places and sizes each bar by those settings.
                Dim ts As New ToolStrip With {.Name = oBar.BarName, .Text = oBar.Text, .GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .ShowItemToolTips = False}
                oBar.LinksPersistInfo.BuildInto(ts.Items, False)
                oBar.oToolStrip = ts
                If DockControls.Count > 0 Then
                    DockControls(0).Controls.Add(ts)
                    DockControls(0).Height += ts.GetPreferredSize(Size.Empty).Height
                Else
                    ctlForm.Controls.Add(ts)
                End If
            Next
        End Sub

        Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            For Each oItem As BarItem In Items
                If oItem.ItemShortcut IsNot Nothing AndAlso oItem.ItemShortcut.Key = e.KeyData AndAlso oItem.Enabled AndAlso oItem.Visible Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    oItem.PerformClick()
                    Return
                End If
            Next
        End Sub
    End Class
End Namespace
