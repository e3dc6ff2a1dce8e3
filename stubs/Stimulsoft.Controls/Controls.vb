' Stand-in for the third-party Stimulsoft.Controls UI kit, which no package registry serves here.
' Each type is the plain Windows Forms control it extends, with only the members the program calls.
Namespace Stimulsoft.Controls
    Public Class StiButton
        Inherits Button
    End Class

    Public Class StiCheckBox
        Inherits CheckBox
    End Class

    Public Class StiComboBox
        Inherits ComboBox
    End Class

    Public Class StiRadioButton
        Inherits RadioButton
    End Class

    Public Class StiListBox
        Inherits ListBox
    End Class

    ' A panel (so that DockPadding can be set) that paints a group box frame with its caption.
    Public Class StiGroupBox
        Inherits Panel

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim top As Integer = Font.Height \ 2
            ControlPaint.DrawBorder3D(e.Graphics, 0, top, Width, Height - top, Border3DStyle.Etched)
            If Text <> "" Then
                Dim size As SizeF = e.Graphics.MeasureString(Text, Font)
                Using back As New SolidBrush(BackColor), fore As New SolidBrush(ForeColor)
                    e.Graphics.FillRectangle(back, 6, 0, size.Width, size.Height)
                    e.Graphics.DrawString(Text, Font, fore, 6, 0)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    ' Draws the menu items it is set on with its Font and the image of their image list.
    Public Class StiMenuProvider
        Inherits System.ComponentModel.Component

        Private imageIndexes As New Collections.Generic.Dictionary(Of MenuItem, Integer)
        Private imageLists As New Collections.Generic.Dictionary(Of MenuItem, ImageList)
        Public Property Font As Font = SystemInformation.MenuFont

        Public Sub SetDraw(ByVal item As MenuItem, ByVal draw As Boolean)
            If draw = item.OwnerDraw Then Return
            item.OwnerDraw = draw
            If draw Then
                AddHandler item.MeasureItem, AddressOf MeasureItem
                AddHandler item.DrawItem, AddressOf DrawItem
            Else
                RemoveHandler item.MeasureItem, AddressOf MeasureItem
                RemoveHandler item.DrawItem, AddressOf DrawItem
            End If
        End Sub

        Public Sub SetImageIndex(ByVal item As MenuItem, ByVal index As Integer)
            imageIndexes(item) = index
        End Sub

        Public Sub SetImageList(ByVal item As MenuItem, ByVal list As ImageList)
            imageLists(item) = list
        End Sub

        Private Sub MeasureItem(ByVal sender As Object, ByVal e As MeasureItemEventArgs)
            Dim size As SizeF = e.Graphics.MeasureString(CType(sender, MenuItem).Text, Font)
            e.ItemWidth = CInt(size.Width) + 24
            e.ItemHeight = Math.Max(CInt(size.Height), 16) + 4
        End Sub

        Private Sub DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            Dim item As MenuItem = CType(sender, MenuItem)
            Dim selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
            e.Graphics.FillRectangle(If(selected, SystemBrushes.Highlight, SystemBrushes.Menu), e.Bounds)
            Dim list As ImageList = Nothing
            Dim index As Integer
            If imageLists.TryGetValue(item, list) AndAlso imageIndexes.TryGetValue(item, index) _
                AndAlso index >= 0 AndAlso index < list.Images.Count Then
                e.Graphics.DrawImage(list.Images(index), e.Bounds.Left + 2, e.Bounds.Top + 2)
            End If
            Dim color As Color = If(Not item.Enabled, SystemColors.GrayText, If(selected, SystemColors.HighlightText, SystemColors.MenuText))
            TextRenderer.DrawText(e.Graphics, item.Text, Font, New Point(e.Bounds.Left + 22, e.Bounds.Top + 2), color)
        End Sub
    End Class
End Namespace
