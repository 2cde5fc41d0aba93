' Stand-in for Infragistics.Win.UltraWinToolbars: the toolbars manager builds a real MenuStrip
' (the main menu bar) and ToolStrips from its toolbars and tools, and raises ToolClick with the
' tool whose key was clicked. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
        Floating = 4
    End Enum

    Public Enum MenuAnimationStyle
        [Default] = 0
        None = 1
        Random = 2
        Unfold = 3
        Slide = 4
        Fade = 5
    End Enum

    Public Class ToolbarSettings
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property BorderStyleDocked As Infragistics.Win.UIElementBorderStyle
    End Class

    Public Enum ToolbarStyle
        [Default] = 0
        Office2000 = 1
        OfficeXP = 2
        Office2003 = 3
        VisualStudio2005 = 4
        WindowsXP = 5
        Office2007 = 6
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default] = 0
        Microsoft = 1
        None = 2
        Office2007 = 3
    End Enum

    Public Enum ToolDisplayStyle
        [Default] = 0
        ImageOnlyOnToolbars = 1
        ImageAndText = 2
        TextOnlyAlways = 3
        TextOnlyInMenus = 4
        DefaultForToolType = 5
    End Enum

    ''' <summary>A list whose items are found by index or by key.</summary>
    Public Class KeyedList(Of T As Class)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Private ReadOnly _key As Func(Of T, String)
        Public Sub New(ByVal key As Func(Of T, String))
            _key = key
        End Sub
        Public Sub AddRange(ByVal items As IEnumerable(Of T))
            For Each i As T In items
                Add(i)
            Next
        End Sub
        Public Function Exists(ByVal key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Public Function Find(ByVal key As String) As T
            For Each i As T In Me
                If String.Equals(_key(i), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return Nothing
        End Function
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As T
            Get
                Dim i As T = Find(key)
                If i Is Nothing Then Throw New KeyNotFoundException(key)
                Return i
            End Get
        End Property
        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    Public Class AppearancesHolder
        Public Property Appearance As Infragistics.Win.Appearance
    End Class

    Public Class SharedProps
        Private ReadOnly _tool As ToolBase
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Friend Sub New(ByVal tool As ToolBase)
            _tool = tool
        End Sub
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                _tool.Refresh()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                _tool.Refresh()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                _tool.Refresh()
            End Set
        End Property
        Public Property ToolTipText As String
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property Shortcut As Shortcut
        Public Property Category As String
        Public Property AppearancesSmall As New AppearancesHolder
        Public Property AppearancesLarge As New AppearancesHolder
    End Class

    Public MustInherit Class ToolBase
        Private ReadOnly _props As SharedProps
        Friend Manager As UltraToolbarsManager
        Friend ReadOnly Items As New List(Of ToolStripItem)

        Protected Sub New(ByVal key As String)
            Me.Key = key
            _props = New SharedProps(Me)
        End Sub

        Public ReadOnly Property Key As String

        ''' <summary>The tool of this key in the manager's Tools holds the props that all its instances share.</summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Dim root As ToolBase = Me.Root
                If root IsNot Me Then Return root.SharedProps
                Return _props
            End Get
        End Property

        ''' <summary>The same props as SharedProps (the designers set captions through it).</summary>
        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return SharedProps
            End Get
        End Property

        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return Manager
            End Get
        End Property

        Friend ReadOnly Property Root As ToolBase
            Get
                If Manager IsNot Nothing Then
                    Dim r As ToolBase = Manager.Tools.Find(Key)
                    If r IsNot Nothing Then Return r
                End If
                Return Me
            End Get
        End Property

        Friend Overridable Sub Refresh()
            Dim root As ToolBase = Me.Root
            For Each item As ToolStripItem In root.Items
                item.Text = _props.Caption
                item.Enabled = _props.Enabled
                item.Visible = _props.Visible
            Next
        End Sub
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class StateButtonTool
        Inherits ToolBase
        Private _checked As Boolean
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
        ''' <summary>A state button in an option set: checking it unchecks the others of the set.</summary>
        Public Sub New(ByVal key As String, ByVal optionSetKey As String)
            MyBase.New(key)
            Me.OptionSetKey = optionSetKey
        End Sub
        Public Property OptionSetKey As String
        Public Property Checked As Boolean
            Get
                Return DirectCast(Root, StateButtonTool)._checked
            End Get
            Set(ByVal value As Boolean)
                Dim r As StateButtonTool = DirectCast(Root, StateButtonTool)
                r._checked = value
                If value AndAlso Not String.IsNullOrEmpty(r.OptionSetKey) AndAlso Manager IsNot Nothing Then
                    For Each other In Manager.Tools.OfType(Of StateButtonTool)()
                        If other IsNot r AndAlso other.OptionSetKey = r.OptionSetKey AndAlso other.Checked Then other.Checked = False
                    Next
                End If
                For Each item As ToolStripItem In r.Items
                    Dim mi As ToolStripMenuItem = TryCast(item, ToolStripMenuItem)
                    If mi IsNot Nothing Then mi.Checked = value
                    Dim bi As ToolStripButton = TryCast(item, ToolStripButton)
                    If bi IsNot Nothing Then bi.Checked = value
                Next
            End Set
        End Property
        Public Property MenuDisplayStyle As Integer
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
        Public ReadOnly Property Tools As New KeyedList(Of ToolBase)(Function(t) t.Key)
    End Class

    Public Class UltraToolbar
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property Text As String
        Public Property IsMainMenuBar As Boolean
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition = DockedPosition.Top
        Public Property Visible As Boolean = True
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public ReadOnly Property Settings As New ToolbarSettings
        Public ReadOnly Property NonInheritedTools As New KeyedList(Of ToolBase)(Function(t) t.Key)
        Public ReadOnly Property Tools As KeyedList(Of ToolBase)
            Get
                Return NonInheritedTools
            End Get
        End Property
    End Class

    Public Enum StateButtonMenuDisplayStyle
        [Default] = 0
        DisplayCheckmark = 1
        DisplayToolImage = 2
        AsPushButton = 3
    End Enum

    ''' <summary>A set of state buttons of which one is checked at a time (StateButtonTool.OptionSetKey).</summary>
    Public Class OptionSet
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property AllowAllUp As Boolean = True
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Delegate Sub ToolClickEventHandler(ByVal sender As Object, ByVal e As ToolClickEventArgs)

    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize, System.Configuration.IPersistComponentSettings

        Public Event ToolClick As ToolClickEventHandler

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As New KeyedList(Of ToolBase)(Function(t) t.Key)
        Public ReadOnly Property Toolbars As New KeyedList(Of UltraToolbar)(Function(t) t.Key)
        Public ReadOnly Property OptionSets As New KeyedList(Of OptionSet)(Function(o) o.Key)
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property DesignerFlags As Integer
        Public Property LockToolbars As Boolean
        Public Property ShowFullMenusDelay As Integer
        Public Property ShowQuickCustomizeButton As Boolean
        Public Property Style As ToolbarStyle
        Public Property ImageListSmall As ImageList
        Public Property ImageListLarge As ImageList
        Public Property MenuAnimationStyle As MenuAnimationStyle
        Public Property RuntimeCustomizationOptions As Integer
        Public Property AlwaysShowMenusExpanded As Infragistics.Win.DefaultableBoolean
        Public Property ToolTipDisplayStyle As ToolTipDisplayStyle

        Friend ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)
        Private _built As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Build()
        End Sub

        ' The toolbar layout that the real control keeps in the user's settings: the key and flag are
        ' kept; the layout here is always the designer's.
        Public Property SaveSettings As Boolean Implements System.Configuration.IPersistComponentSettings.SaveSettings
        Public Property SettingsKey As String Implements System.Configuration.IPersistComponentSettings.SettingsKey
        Public Sub LoadComponentSettings() Implements System.Configuration.IPersistComponentSettings.LoadComponentSettings
        End Sub
        Public Sub SaveComponentSettings() Implements System.Configuration.IPersistComponentSettings.SaveComponentSettings
        End Sub
        Public Sub ResetComponentSettings() Implements System.Configuration.IPersistComponentSettings.ResetComponentSettings
        End Sub

        ''' <summary>Raises ToolClick for the tool of this key, as a click on it does.</summary>
        Public Sub PerformToolClick(ByVal key As String)
            Dim t As ToolBase = Tools(key)
            Dim st As StateButtonTool = TryCast(t, StateButtonTool)
            If st IsNot Nothing Then st.Checked = Not st.Checked
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(t))
        End Sub

        Private ReadOnly _contextMenus As New Dictionary(Of Control, String)

        ''' <summary>Gives the control the popup menu tool of this key as its context menu.</summary>
        Public Sub SetContextMenuUltra(ByVal control As Control, ByVal popupMenuKey As String)
            _contextMenus(control) = popupMenuKey
            If _built Then BuildContextMenu(control, popupMenuKey)
        End Sub

        ''' <summary>Shows the popup menu tool of this key at the mouse pointer.</summary>
        Public Sub ShowPopup(ByVal popupMenuKey As String)
            Dim popup As PopupMenuTool = TryCast(Tools.Find(popupMenuKey), PopupMenuTool)
            If popup Is Nothing Then Exit Sub
            Dim menu As New ContextMenuStrip
            For Each child As ToolBase In popup.Tools
                menu.Items.Add(MakeItem(child, False))
            Next
            menu.Show(Control.MousePosition)
        End Sub

        Private ReadOnly _iconMenus As New Dictionary(Of NotifyIcon, String)

        ''' <summary>The same for a tray icon: its menu shows the popup menu tool's tools.</summary>
        Public Sub SetContextMenuUltra(ByVal icon As NotifyIcon, ByVal popupMenuKey As String)
            _iconMenus(icon) = popupMenuKey
            Dim popup As PopupMenuTool = TryCast(Tools.Find(popupMenuKey), PopupMenuTool)
            If Not _built OrElse popup Is Nothing Then Exit Sub
            icon.ContextMenuStrip = New ContextMenuStrip
            For Each child As ToolBase In popup.Tools
                icon.ContextMenuStrip.Items.Add(MakeItem(child, False))
            Next
        End Sub

        Private Sub BuildContextMenu(ByVal control As Control, ByVal popupMenuKey As String)
            Dim popup As PopupMenuTool = TryCast(Tools.Find(popupMenuKey), PopupMenuTool)
            If popup Is Nothing Then Exit Sub
            Dim menu As New ContextMenuStrip
            For Each child As ToolBase In popup.Tools
                menu.Items.Add(MakeItem(child, False))
            Next
            control.ContextMenuStrip = menu
        End Sub

        Private Sub Build()
            If _built OrElse DockWithinContainer Is Nothing Then Exit Sub
            _built = True
            For Each t As ToolBase In Tools
                t.Manager = Me
            Next
            For Each pair In _iconMenus.ToArray()
                SetContextMenuUltra(pair.Key, pair.Value)
            Next
            For Each pair In _contextMenus
                BuildContextMenu(pair.Key, pair.Value)
            Next
            For Each bar As UltraToolbar In Toolbars
                Dim strip As ToolStrip
                If bar.IsMainMenuBar Then strip = New MenuStrip Else strip = New ToolStrip
                strip.Text = bar.Text
                strip.Visible = bar.Visible
                For Each t As ToolBase In bar.NonInheritedTools
                    strip.Items.Add(MakeItem(t, Not bar.IsMainMenuBar))
                Next
                Dim area As UltraToolbarsDockArea = DockAreas.Find(Function(a) a.DockedPosition = bar.DockedPosition)
                If area IsNot Nothing Then
                    strip.Dock = DockStyle.Top
                    area.Controls.Add(strip)
                    If area.Dock = DockStyle.Top OrElse area.Dock = DockStyle.Bottom Then
                        area.Height = 0
                        For Each c As Control In area.Controls
                            area.Height += c.Height
                        Next
                    End If
                Else
                    strip.Dock = If(bar.DockedPosition = DockedPosition.Bottom, DockStyle.Bottom, DockStyle.Top)
                    DockWithinContainer.Controls.Add(strip)
                End If
                If bar.IsMainMenuBar AndAlso TypeOf DockWithinContainer Is Form Then
                    DirectCast(DockWithinContainer, Form).MainMenuStrip = DirectCast(strip, MenuStrip)
                End If
            Next
        End Sub

        Private Function MakeItem(ByVal instance As ToolBase, ByVal onToolbar As Boolean) As ToolStripItem
            instance.Manager = Me
            Dim root As ToolBase = instance.Root
            Dim item As ToolStripItem
            Dim popup As PopupMenuTool = TryCast(root, PopupMenuTool)
            If popup IsNot Nothing Then
                Dim mi As ToolStripItem
                If onToolbar Then mi = New ToolStripDropDownButton Else mi = New ToolStripMenuItem
                For Each child As ToolBase In popup.Tools
                    DirectCast(mi, ToolStripDropDownItem).DropDownItems.Add(MakeItem(child, False))
                Next
                item = mi
            Else
                If onToolbar Then item = New ToolStripButton Else item = New ToolStripMenuItem
                AddHandler item.Click, Sub() PerformToolClick(root.Key)
            End If
            item.Name = root.Key
            root.Items.Add(item)
            item.Text = root.SharedProps.Caption
            item.Enabled = root.SharedProps.Enabled
            item.Visible = root.SharedProps.Visible
            Return item
        End Function
    End Class

    Public Class UltraToolbarsDockArea
        Inherits Panel

        Private _manager As UltraToolbarsManager
        Private _position As DockedPosition

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(ByVal value As DockedPosition)
                _position = value
                Select Case value
                    Case DockedPosition.Top : Dock = DockStyle.Top
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                End Select
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(ByVal value As UltraToolbarsManager)
                _manager = value
                If value IsNot Nothing Then value.DockAreas.Add(Me)
            End Set
        End Property
    End Class

End Namespace
