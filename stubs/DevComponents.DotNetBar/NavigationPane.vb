' Stand-in for the DotNetBar control suite, written for ribbonpad: NavigationPane, a side pane with
' a title panel on top, a bar of navigation buttons (its Items) at the bottom, and between them the
' NavigationPanePanel whose ParentItem is the checked button. It folds to a narrow strip when
' Expanded is False; a click on the title folds or unfolds it when CanCollapse is set.

Namespace DevComponents.DotNetBar

    ''' <summary>A page of a NavigationPane, shown while its ParentItem is checked.</summary>
    Public Class NavigationPanePanel
        Inherits PanelEx

        Private m_parentItem As BaseItem

        Public Property ParentItem As BaseItem
            Get
                Return m_parentItem
            End Get
            Set(ByVal value As BaseItem)
                m_parentItem = value
                Dim pane As NavigationPane = TryCast(Parent, NavigationPane)
                If pane IsNot Nothing Then pane.ShowChecked()
            End Set
        End Property
    End Class

    Public Class NavigationPane
        Inherits Panel

        Private Const CollapsedWidth As Integer = 28

        Private ReadOnly m_title As New PanelEx With {.Dock = DockStyle.Top, .Height = 26}
        Private ReadOnly m_bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32}
        Private ReadOnly m_items As New ItemCollection()
        ' Kept as "folded" so that its default (False) holds already while the base class is built.
        Private m_folded As Boolean
        Private m_expandedWidth As Integer

        Public Sub New()
            Controls.Add(m_title)
            Controls.Add(m_bar)
            AddHandler m_title.Click, Sub() If CanCollapse Then Expanded = Not Expanded
            AddHandler m_items.ListChanged, Sub()
                                                m_items.ShowIn(m_bar)
                                                ShowChecked()
                                            End Sub
            AddHandler m_items.ItemChanged, Sub() ShowChecked()
        End Sub

        Public ReadOnly Property TitlePanel As PanelEx
            Get
                Return m_title
            End Get
        End Property

        ''' <summary>The navigation buttons.</summary>
        Public ReadOnly Property Items As ItemCollection
            Get
                Return m_items
            End Get
        End Property

        Public Property NavigationBarHeight As Integer
            Get
                Return m_bar.Height
            End Get
            Set(ByVal value As Integer)
                m_bar.Height = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return Not m_folded
            End Get
            Set(ByVal value As Boolean)
                If value = Not m_folded Then Return
                If value Then
                    m_folded = False
                    Width = m_expandedWidth
                Else
                    m_expandedWidth = Width
                    m_folded = True
                    Width = CollapsedWidth
                End If
                ShowChecked()
            End Set
        End Property

        Public Property CanCollapse As Boolean
        Public Property AutoSizeButtonImage As Boolean
        Public Property ItemPaddingTop As Integer
        Public Property ItemPaddingBottom As Integer
        Public Property Style As eDotNetBarStyle

        ''' <summary>While folded, a width that is set is kept for unfolding.</summary>
        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer,
                                              ByVal specified As BoundsSpecified)
            If m_folded AndAlso width <> CollapsedWidth Then
                m_expandedWidth = width
                width = CollapsedWidth
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        ''' <summary>While folded, the form's autoscale leaves the width alone (the strip's scaled width is no open width).</summary>
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, If(m_folded, specified And Not BoundsSpecified.Width, specified))
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The title and the button bar dock first; the pages fill what is left between them.
            If e.Control IsNot m_title AndAlso e.Control IsNot m_bar Then
                m_bar.SendToBack()
                m_title.SendToBack()
            End If
            ShowChecked()
        End Sub

        ''' <summary>Shows the page of the checked button, and the bar, while the pane is unfolded.</summary>
        Friend Sub ShowChecked()
            Dim checkedItem As BaseItem = Nothing
            For Each item As BaseItem In m_items
                Dim button As ButtonItem = TryCast(item, ButtonItem)
                If button IsNot Nothing AndAlso button.Checked Then checkedItem = button
            Next
            m_bar.Visible = Not m_folded
            For Each control As Control In Controls
                Dim page As NavigationPanePanel = TryCast(control, NavigationPanePanel)
                If page IsNot Nothing Then
                    page.Visible = Not m_folded AndAlso page.ParentItem IsNot Nothing AndAlso page.ParentItem Is checkedItem
                End If
            Next
        End Sub
    End Class

End Namespace
