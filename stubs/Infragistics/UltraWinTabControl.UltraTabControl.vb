' Stand-in for Infragistics.Win.UltraWinTabControl.UltraTabControl: a Windows Forms TabControl whose
' tabs (UltraTab: Key, Text, TabPage) show their UltraTabPageControl pages in the order of Tabs;
' tabs are found by index or key, Selected/SelectedTab select them and SelectedTabChanged is raised.
' The shared-controls page is kept aside (not shown as a tab). Styling only keeps its value.
' See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabControl

    Public Class UltraTabPageControl
        Inherits TabPage
        Public Property Tab As UltraTab
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits UltraTabPageControl
    End Class

    Public Class UltraTab
        Private _text As String = ""
        Private _page As UltraTabPageControl
        Friend Owner As UltraTabControl

        Public Sub New()
        End Sub
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Public Property Key As String = ""
        Public Property Tag As Object
        Private _visible As Boolean = True
        ''' <summary>A tab that is not visible shows no page.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.ShowTabs()
            End Set
        End Property
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property FixedWidth As Integer

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If _page IsNot Nothing Then _page.Text = value
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(ByVal value As UltraTabPageControl)
                _page = value
                If value IsNot Nothing Then
                    value.Tab = Me
                    value.Text = _text
                End If
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.Tabs.IndexOf(Me)
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)

        Private ReadOnly _owner As UltraTabControl
        Friend Sub New(ByVal owner As UltraTabControl)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UltraTab
            Get
                For Each t As UltraTab In Me
                    If t.Key = key Then Return t
                Next
                Throw New ArgumentException("No tab has the key " & key)
            End Get
        End Property

        Public Overloads Function Add(ByVal key As String, Optional ByVal text As String = "") As UltraTab
            Dim t As New UltraTab(key) With {.Text = text}
            MyBase.Add(t)
            Return t
        End Function

        Public Sub AddRange(ByVal tabs As UltraTab())
            For Each t As UltraTab In tabs
                MyBase.Add(t)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.ShowTabs()
        End Sub
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal previousSelectedTab As UltraTab, ByVal tab As UltraTab)
            Me.PreviousSelectedTab = previousSelectedTab
            Me.Tab = tab
        End Sub
        Public ReadOnly Property PreviousSelectedTab As UltraTab
        Public ReadOnly Property Tab As UltraTab
    End Class

    Public Enum ViewStyle
        [Default] = 0
        Standard = 1
        Office2003 = 2
        Office2007 = 3
        VisualStudio2005 = 4
        VisualStudio = 5
    End Enum

    Public Enum UltraTabControlStyle
        [Default] = 0
        Flat = 1
        Wizard = 2
        PropertyPage = 3
        Office2007Ribbon = 4
        WindowsXPCommandArea = 5
        Excel = 6
        VisualStudio = 7
        VisualStudio2005 = 8
        OneNoteTab = 9
    End Enum

    Public Delegate Sub SelectedTabChangedEventHandler(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs)

    Public Class UltraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _previous As UltraTab

        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        ''' <summary>Controls shown on every tab: they move to the page selected.</summary>
        Public ReadOnly Property SharedControls As New List(Of Control)
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ViewStyle As ViewStyle
        Public Property Style As UltraTabControlStyle
        Public Property TabOrientation As Infragistics.Win.UltraWinTabs.TabOrientation
        Public Property TextOrientation As Infragistics.Win.UltraWinTabs.TextOrientation
        Public Property TabHeaderAreaAppearance As Infragistics.Win.Appearance

        ''' <summary>The selected tab (as SelectedTab).</summary>
        Public Property ActiveTab As UltraTab
            Get
                Return SelectedTab
            End Get
            Set(ByVal value As UltraTab)
                SelectedTab = value
            End Set
        End Property

        Public Shadows Property SelectedTab As UltraTab
            Get
                Dim page As UltraTabPageControl = TryCast(MyBase.SelectedTab, UltraTabPageControl)
                If page Is Nothing Then Return Nothing
                Return page.Tab
            End Get
            Set(ByVal value As UltraTab)
                If value IsNot Nothing AndAlso value.TabPage IsNot Nothing Then MyBase.SelectedTab = value.TabPage
            End Set
        End Property

        ''' <summary>Shows the pages of the tabs, in the order of Tabs.</summary>
        Friend Sub ShowTabs()
            Dim i As Integer = 0
            For Each t As UltraTab In Tabs
                If t.TabPage IsNot Nothing Then
                    If TabPages.Contains(t.TabPage) Then TabPages.Remove(t.TabPage)
                    If Not t.Visible Then Continue For
                    TabPages.Insert(Math.Min(i, TabPages.Count), t.TabPage)
                    i += 1
                End If
            Next
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            ShowShared()
            Dim current As UltraTab = SelectedTab
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(_previous, current))
            _previous = current
        End Sub

        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New PageCollection(Me)
        End Function

        ' The shared-controls page holds no tab of its own: it is kept aside.
        Private Class PageCollection
            Inherits TabControl.ControlCollection
            Private ReadOnly _owner As UltraTabControl
            Public Sub New(ByVal owner As UltraTabControl)
                MyBase.New(owner)
                _owner = owner
            End Sub
            Public Overrides Sub Add(ByVal value As Control)
                If TypeOf value Is UltraTabSharedControlsPage Then
                    _owner.SharedControlsPage = DirectCast(value, UltraTabSharedControlsPage)
                    Return
                End If
                MyBase.Add(value)
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowTabs()
            ShowShared()
        End Sub

        Private Sub ShowShared()
            If MyBase.SelectedTab Is Nothing Then Return
            For Each c As Control In SharedControls
                If c.Parent IsNot MyBase.SelectedTab Then MyBase.SelectedTab.Controls.Add(c)
            Next
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        [Default] = 0
        TopLeft = 1
        TopRight = 2
        BottomLeft = 3
        BottomRight = 4
        LeftTop = 5
        LeftBottom = 6
        RightTop = 7
        RightBottom = 8
    End Enum

    Public Enum TextOrientation
        [Default] = 0
        Horizontal = 1
        Vertical = 2
        VerticalFlipped = 3
    End Enum

End Namespace
