' Stand-in for the docking-tab controls of the third-party package C1.Win.C1Command, which is not
' served here. Thin subclasses of the WinForms TabControl, TabPage and Panel, carrying only the
' members the builders' designer code and handlers use.
Imports System.ComponentModel

Namespace C1.Win.C1Command

    Public Enum TabSizeModeEnum
        [Default] = 0
        Fit = 1
        FitToLongestText = 2
    End Enum

    Public Enum TabStyleEnum
        [Default] = 0
        Office2007 = 6
    End Enum

    Public Enum VisualStyle
        Custom = 0
        Office2007Blue = 2
        Office2007Black = 3
        Office2010Blue = 6
    End Enum

    ''' <summary>The dock that holds a docking tab at one side of a form.</summary>
    Public Class C1CommandDock
        Inherits Panel
        Implements ISupportInitialize

        Public Property AllowFloat As Boolean = True
        Public Property Id As Integer

        ''' <summary>A docking tab always fills the dock that holds it.</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            For Each c As Control In Controls
                If TypeOf c Is C1DockingTab Then c.Bounds = DisplayRectangle
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A tab control whose pages are C1DockingTabPage.</summary>
    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        Public Property Animate As Boolean
        Public Property BorderStyle As BorderStyle
        Public Property CanAutoHide As Boolean
        Public Property Indent As Integer
        Public Property SelectedTabBold As Boolean
        Public Property ShowCaption As Boolean
        Public Property SplitterWidth As Integer
        Public Property TabAreaSpacing As Integer
        Public Property TabsSpacing As Integer
        Public Property TabSizeMode As TabSizeModeEnum
        Public Property TabStyle As TabStyleEnum
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        ''' <summary>The pages, typed as C1DockingTabPage.</summary>
        Public Shadows ReadOnly Property TabPages As DockingTabPages
            Get
                Return New DockingTabPages(Me)
            End Get
        End Property

        Public Class DockingTabPages
            Private ReadOnly owner As TabControl

            Friend Sub New(tab As TabControl)
                owner = tab
            End Sub

            Default Public ReadOnly Property Item(index As Integer) As C1DockingTabPage
                Get
                    Return TryCast(owner.TabPages(index), C1DockingTabPage)
                End Get
            End Property
        End Class

        Public Shadows Property SelectedTab As C1DockingTabPage
            Get
                Return TryCast(MyBase.SelectedTab, C1DockingTabPage)
            End Get
            Set(value As C1DockingTabPage)
                MyBase.SelectedTab = value
            End Set
        End Property

        Private _autoHiding As Boolean
        Private dockedWidth As Integer

        ''' <summary>True while the tab is pinned away: its dock shrinks to the tab strip and
        ''' comes back at its former width when unpinned. A double click on the tabs toggles it
        ''' when CanAutoHide is set.</summary>
        Public Property AutoHiding As Boolean
            Get
                Return _autoHiding
            End Get
            Set(value As Boolean)
                If value = _autoHiding Then Return
                _autoHiding = value
                If Parent Is Nothing Then Return
                If value Then
                    dockedWidth = Parent.Width
                    Parent.Width = ItemSize.Height + 4
                Else
                    Parent.Width = dockedWidth
                End If
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            If CanAutoHide Then AutoHiding = Not AutoHiding
            MyBase.OnDoubleClick(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A page of a C1DockingTab.</summary>
    Public Class C1DockingTabPage
        Inherits TabPage

        Public Property TabBackColor As Color
        Public Property TabBackColorSelected As Color
        Public Property TabForeColor As Color
        Public Property TabForeColorSelected As Color

        Public Property CaptionText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public ReadOnly Property IsSelected As Boolean
            Get
                Dim tab = TryCast(Parent, TabControl)
                Return tab IsNot Nothing AndAlso tab.SelectedTab Is Me
            End Get
        End Property
    End Class

End Namespace
