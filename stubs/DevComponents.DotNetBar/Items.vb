' Stand-in for the DotNetBar control suite, written for ribbonpad: the items (buttons, labels,
' check boxes, colour pickers, tabs) that live in an Items collection of a container. Each item
' is shown in its container as a plain WinForms control that hands presses and state back to it.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>What all items have: a name, a text, Enabled, and Click.</summary>
    Public MustInherit Class BaseItem
        Inherits Component

        Private m_text As String = ""
        Private m_enabled As Boolean = True

        ''' <summary>The collection the item is in, if any.</summary>
        Friend Owner As ItemCollection
        ''' <summary>The control that shows the item in its container, if any.</summary>
        Friend View As Control

        Public Property Name As String = ""

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = value
                NotifyChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                m_enabled = value
                NotifyChanged()
            End Set
        End Property

        Public Event Click As EventHandler

        Protected Overridable Sub OnClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>Called when the item's control is pressed.</summary>
        Friend Overridable Sub Press()
            OnClick(EventArgs.Empty)
        End Sub

        ''' <summary>Makes the control that shows the item, or Nothing when the item has none.</summary>
        Friend Overridable Function CreateView() As Control
            Return Nothing
        End Function

        ''' <summary>Brings the item's control up to date with the item.</summary>
        Friend Overridable Sub UpdateView(ByVal view As Control)
            view.Text = m_text
            view.Enabled = m_enabled
        End Sub

        ''' <summary>Shows a change of the item in its control and tells its container.</summary>
        Friend Sub NotifyChanged()
            If View IsNot Nothing Then UpdateView(View)
            If Owner IsNot Nothing Then Owner.OnItemChanged(Me)
        End Sub
    End Class

    ''' <summary>
    ''' The items of a container. Adding or removing raises ListChanged; a change of an item in it
    ''' raises ItemChanged.
    ''' </summary>
    Public Class ItemCollection
        Inherits Collection(Of BaseItem)

        Friend Event ListChanged As EventHandler
        Friend Event ItemChanged As EventHandler

        Public Sub AddRange(ByVal items As BaseItem())
            For Each item As BaseItem In items
                Add(item)
            Next
        End Sub

        Friend Sub OnItemChanged(ByVal item As BaseItem)
            RaiseEvent ItemChanged(item, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Owner = Me
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As BaseItem)
            Items(index).Owner = Nothing
            MyBase.SetItem(index, item)
            item.Owner = Me
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Items(index).Owner = Nothing
            MyBase.RemoveItem(index)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each item As BaseItem In Items
                item.Owner = Nothing
            Next
            MyBase.ClearItems()
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Puts the controls of the items into <paramref name="host"/>, in order.</summary>
        Friend Sub ShowIn(ByVal host As Control)
            host.SuspendLayout()
            host.Controls.Clear()
            For Each item As BaseItem In Items
                Dim view As Control = item.CreateView()
                If view Is Nothing Then Continue For
                item.View = view
                item.UpdateView(view)
                host.Controls.Add(view)
            Next
            host.ResumeLayout()
        End Sub
    End Class

    ''' <summary>
    ''' A button. Pressing it raises Click. Buttons that share an OptionGroup are checked one at a
    ''' time: pressing one checks it.
    ''' </summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private m_checked As Boolean

        Public Property Image As Image
        Public Property OptionGroup As String = ""

        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso OptionGroup <> "" AndAlso Owner IsNot Nothing Then
                    For Each other As BaseItem In Owner
                        Dim button As ButtonItem = TryCast(other, ButtonItem)
                        If button IsNot Nothing AndAlso button IsNot Me AndAlso button.OptionGroup = OptionGroup Then
                            button.m_checked = False
                            If button.View IsNot Nothing Then button.UpdateView(button.View)
                        End If
                    Next
                End If
                m_checked = value
                NotifyChanged()
            End Set
        End Property

        ''' <summary>Raises Click, as pressing the button does.</summary>
        Public Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub

        Friend Overrides Sub Press()
            If OptionGroup <> "" Then Checked = True
            MyBase.Press()
        End Sub

        Friend Overrides Function CreateView() As Control
            Dim view As New ItemButton With {.AutoSize = True, .TextImageRelation = TextImageRelation.ImageAboveText}
            AddHandler view.Click, Sub() Press()
            Return view
        End Function

        ''' <summary>The button that shows the item: as DotNetBar's items, it takes no focus, so the focused editor keeps it.</summary>
        Private Class ItemButton
            Inherits Button

            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
            End Sub
        End Class

        Friend Overrides Sub UpdateView(ByVal view As Control)
            MyBase.UpdateView(view)
            Dim button As Button = DirectCast(view, Button)
            button.Image = Image
            button.FlatStyle = If(m_checked, FlatStyle.Flat, FlatStyle.Standard)
        End Sub
    End Class

    ''' <summary>A text; shown as a Label.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Friend Overrides Function CreateView() As Control
            Return New Label With {.AutoSize = True, .TextAlign = ContentAlignment.MiddleLeft}
        End Function
    End Class

    ''' <summary>What CheckedChanged of a CheckBoxItem hands on.</summary>
    Public Class CheckBoxChangeEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A check box; setting Checked, in code or by a click, raises CheckedChanged.</summary>
    Public Class CheckBoxItem
        Inherits BaseItem

        Private m_checked As Boolean

        Public Event CheckedChanged(ByVal sender As Object, ByVal e As CheckBoxChangeEventArgs)

        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(ByVal value As Boolean)
                If value = m_checked Then Return
                m_checked = value
                NotifyChanged()
                RaiseEvent CheckedChanged(Me, New CheckBoxChangeEventArgs())
            End Set
        End Property

        Friend Overrides Function CreateView() As Control
            Dim view As New CheckBox With {.AutoSize = True}
            AddHandler view.CheckedChanged, Sub() Checked = view.Checked
            AddHandler view.Click, Sub() Press()
            Return view
        End Function

        Friend Overrides Sub UpdateView(ByVal view As Control)
            MyBase.UpdateView(view)
            DirectCast(view, CheckBox).Checked = m_checked
        End Sub
    End Class

    ''' <summary>
    ''' A button that picks a colour: pressing it opens a colour dialog; choosing a colour sets
    ''' SelectedColor (raising SelectedColorChanged) and then raises Click.
    ''' </summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem

        Private m_color As Color = Color.Empty

        Public Event SelectedColorChanged As EventHandler

        Public Property SelectedColor As Color
            Get
                Return m_color
            End Get
            Set(ByVal value As Color)
                If value = m_color Then Return
                m_color = value
                NotifyChanged()
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Sub Press()
            Using dialog As New ColorDialog With {.Color = m_color}
                If dialog.ShowDialog() <> DialogResult.OK Then Return
                SelectedColor = dialog.Color
            End Using
            OnClick(EventArgs.Empty)
        End Sub

        Friend Overrides Sub UpdateView(ByVal view As Control)
            MyBase.UpdateView(view)
            If Not m_color.IsEmpty Then view.ForeColor = m_color
        End Sub
    End Class

End Namespace
