' Stand-in for the DotNetBar control suite, written for ribbonpad: the ribbon. A RibbonControl
' (docked along the top) shows the captions of its RibbonTabItems as a strip and, below it, the
' RibbonPanel of the selected tab. A RibbonPanel holds RibbonBars; a RibbonBar shows its Items
' (ButtonItem, LabelItem, CheckBoxItem, ...) as plain buttons, labels and check boxes, in columns,
' with its Text as a caption underneath.

Namespace DevComponents.DotNetBar

    ''' <summary>A tab of a RibbonControl; Panel is what is shown while it is selected.</summary>
    Public Class RibbonTabItem
        Inherits BaseItem

        Private m_checked As Boolean
        ''' <summary>The ribbon the tab is in, once it is in one.</summary>
        Friend Ribbon As RibbonControl

        Public Property Panel As RibbonPanel

        ''' <summary>Whether this is the selected tab; setting it True selects it.</summary>
        Public Property Checked As Boolean
            Get
                If Ribbon IsNot Nothing Then Return Ribbon.SelectedRibbonTabItem Is Me
                Return m_checked
            End Get
            Set(ByVal value As Boolean)
                m_checked = value
                If value AndAlso Ribbon IsNot Nothing Then Ribbon.SelectedRibbonTabItem = Me
            End Set
        End Property

        ''' <summary>Selects this tab.</summary>
        Public Sub [Select]()
            Checked = True
        End Sub
    End Class

    ''' <summary>
    ''' The page of a ribbon tab: a Panel that fills the ribbon under the tab strip, scrolling its bars
    ''' sideways where the window is narrower than they are.
    ''' </summary>
    Public Class RibbonPanel
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
            AutoScroll = True
            ' Never narrower than a scroll bar: laid out hidden, Mono's AutoScroll sets a value out of range.
            MinimumSize = New Size(100, 60)
        End Sub
    End Class

    Public Class RibbonControl
        Inherits Control

        Private ReadOnly m_strip As New TabStripView()
        Private ReadOnly m_items As New ItemCollection()
        Private m_selected As RibbonTabItem

        Public Sub New()
            Dock = DockStyle.Top
            Height = 130
            Controls.Add(m_strip)
            AddHandler m_strip.TabClicked, Sub(index) SelectedRibbonTabItem = RibbonTabs()(index)
            AddHandler m_items.ListChanged, Sub() ShowSelected()
            AddHandler m_items.ItemChanged, Sub() ShowSelected()
        End Sub

        ''' <summary>The ribbon's tabs (RibbonTabItem), in the order they are shown.</summary>
        Public ReadOnly Property Items As ItemCollection
            Get
                Return m_items
            End Get
        End Property

        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return m_selected
            End Get
            Set(ByVal value As RibbonTabItem)
                m_selected = value
                ShowSelected()
            End Set
        End Property

        Private Function RibbonTabs() As List(Of RibbonTabItem)
            Return m_items.OfType(Of RibbonTabItem)().ToList()
        End Function

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The strip docks first, so that the panels fill what is left under it.
            If e.Control IsNot m_strip Then m_strip.SendToBack()
            ShowSelected()
        End Sub

        ''' <summary>Shows the captions and, of the tabs' panels, only the selected tab's.</summary>
        Private Sub ShowSelected()
            Dim tabs As List(Of RibbonTabItem) = RibbonTabs()
            For Each tab As RibbonTabItem In tabs
                tab.Ribbon = Me
            Next
            If m_selected Is Nothing OrElse Not tabs.Contains(m_selected) Then
                m_selected = tabs.FirstOrDefault(Function(tab) tab.Checked)
                If m_selected Is Nothing Then m_selected = tabs.FirstOrDefault()
            End If
            m_strip.SetTabs(tabs.Select(Function(tab) tab.Text), tabs.IndexOf(m_selected))
            For Each tab As RibbonTabItem In tabs
                If tab.Panel Is Nothing Then Continue For
                tab.Panel.Visible = tab Is m_selected
                If tab Is m_selected AndAlso tab.Panel.Parent IsNot Me Then Controls.Add(tab.Panel)
            Next
        End Sub
    End Class

    ''' <summary>A group of items on a ribbon page, captioned with its Text; it sizes itself to them.</summary>
    Public Class RibbonBar
        Inherits Panel

        Private ReadOnly m_flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        Private ReadOnly m_caption As New Label With {.Dock = DockStyle.Bottom, .Height = 18, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly m_items As New ItemCollection()

        Public Sub New()
            Dock = DockStyle.Left
            AutoSize = True
            Padding = New Padding(2)
            Controls.Add(m_flow)
            Controls.Add(m_caption)
            AddHandler m_items.ListChanged, Sub()
                                                m_items.ShowIn(m_flow)
                                                Relayout()
                                            End Sub
            AddHandler m_items.ItemChanged, Sub() Relayout()
        End Sub

        ''' <summary>Lays the page out again, so that the bar takes the width its items now need.</summary>
        Private Sub Relayout()
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub

        ''' <summary>The items shown in the bar.</summary>
        Public ReadOnly Property Items As ItemCollection
            Get
                Return m_items
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            m_caption.Text = Text
        End Sub

        ''' <summary>The width the items take in columns as high as the bar allows.</summary>
        Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
            Dim room As Integer = Math.Max(Height - m_caption.Height - Padding.Vertical, 1)
            Dim width, column, used As Integer
            For Each view As Control In m_flow.Controls
                Dim size As Size = view.GetPreferredSize(Size.Empty) + view.Margin.Size
                If used > 0 AndAlso used + size.Height > room Then
                    width += column
                    column = 0
                    used = 0
                End If
                used += size.Height
                column = Math.Max(column, size.Width)
            Next
            width = Math.Max(width + column, TextRenderer.MeasureText(Text, Font).Width)
            Return New Size(width + Padding.Horizontal + 2, Height)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawLine(SystemPens.ControlDark, Width - 1, 2, Width - 1, Height - 3)
        End Sub
    End Class

End Namespace
