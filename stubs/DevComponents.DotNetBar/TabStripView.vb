' Stand-in for the DotNetBar control suite, written for ribbonpad: the strip of tab captions that
' TabControl and RibbonControl show along their top edge, in as many rows as they need. A click on
' a caption selects that tab.

Namespace DevComponents.DotNetBar

    Friend Class TabStripView
        Inherits Control

        Private ReadOnly m_texts As New List(Of String)
        Private ReadOnly m_bounds As New List(Of Rectangle)
        Private m_selected As Integer = -1

        ''' <summary>Raised with the index of the caption clicked.</summary>
        Friend Event TabClicked(ByVal index As Integer)

        Friend Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.AllPaintingInWmPaint, True)
            ' As DotNetBar's tabs, a click on a caption leaves the focus where it is (on the focused editor).
            SetStyle(ControlStyles.Selectable, False)
            Dock = DockStyle.Top
            AutoSize = True
        End Sub

        Friend Sub SetTabs(ByVal texts As IEnumerable(Of String), ByVal selected As Integer)
            m_texts.Clear()
            m_texts.AddRange(texts)
            m_selected = selected
            Invalidate()
        End Sub

        ''' <summary>As high as the rows of captions in the given width.</summary>
        Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
            Return New Size(proposedSize.Width, Arrange(proposedSize.Width) + 22)
        End Function

        ' Puts the captions' boxes side by side, a caption that would pass the given width starting
        ' a new row; gives the top of the last row.
        Private Function Arrange(ByVal width As Integer) As Integer
            m_bounds.Clear()
            Dim x As Integer = 2, y As Integer = 2
            For Each text As String In m_texts
                Dim textWidth As Integer = TextRenderer.MeasureText(If(text, ""), Font).Width + 16
                If x > 2 AndAlso x + textWidth > width Then
                    x = 2
                    y += 23
                End If
                m_bounds.Add(New Rectangle(x, y, textWidth, 22))
                x += textWidth + 1
            Next
            Return y
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Arrange(Width)
            For i As Integer = 0 To m_texts.Count - 1
                Dim text As String = If(m_texts(i), "")
                Dim box As Rectangle = m_bounds(i)
                Dim back As Color = If(i = m_selected, SystemColors.Window, SystemColors.ControlLight)
                Using brush As New SolidBrush(back)
                    e.Graphics.FillRectangle(brush, box)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, box.X, box.Y, box.Width - 1, box.Height - 1)
                TextRenderer.DrawText(e.Graphics, text, Font, box, ForeColor,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height - 1, Width, Height - 1)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For i As Integer = 0 To m_bounds.Count - 1
                If m_bounds(i).Contains(e.Location) Then
                    RaiseEvent TabClicked(i)
                    Exit For
                End If
            Next
        End Sub
    End Class

End Namespace
