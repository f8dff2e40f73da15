' Stand-in for DevExpress (DevExpress.XtraEditors tiles) written for GartaVan: only what its files use.
Namespace XtraEditors

    Public Enum TileItemSize
        [Default]
        Medium
        Wide
    End Enum

    ''' <summary>
    ''' Draws the items of its groups as tiles on a grid of ColumnCount columns: each group starts on
    ''' a new row, a Wide item takes two cells, and each tile shows its item's Text, line by line.
    ''' </summary>
    Public Class TileControl
        Inherits Control
        Private Const Gap As Integer = 6
        Public ReadOnly Property Groups As New List(Of TileGroup)
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property MaxId As Integer
        ''' <summary>
        ''' Orientation, Position, RowCount and VerticalContentAlignment are stored but never read,
        ''' so tiles always fill rows from the top left, whereas the DevExpress TileControl uses
        ''' these settings to lay out and scroll its tiles.
        ''' </summary>
        Public Property Orientation As Orientation
        Public Property Position As Integer
        Public Property VerticalContentAlignment As Utils.VertAlignment

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.FromArgb(40, 40, 40)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim cols = Math.Max(1, ColumnCount)
            Dim cell = (ClientSize.Width - Gap) \ cols
            Dim row = 0, col = 0
            For Each g In Groups
                If col > 0 Then row += 1 : col = 0
                For Each item In g.Items
                    item.Owner = Me
                    Dim span = If(item.ItemSize = TileItemSize.Wide, Math.Min(2, cols), 1)
                    If col + span > cols Then row += 1 : col = 0
                    DrawTile(e.Graphics, item, New Rectangle(Gap + col * cell, Gap + row * cell, span * cell - Gap, cell - Gap))
                    col += span
                Next
            Next
        End Sub

        Private Sub DrawTile(g As Graphics, item As TileItem, r As Rectangle)
            Dim look = item.AppearanceItem.Normal
            Dim font = If(look.Options.UseFont AndAlso look.Font IsNot Nothing, look.Font, Me.Font)
            Dim fore = If(look.Options.UseForeColor, look.ForeColor, Color.White)
            Using b As New SolidBrush(If(look.Options.UseBackColor, look.BackColor, Color.SteelBlue))
                g.FillRectangle(b, r)
            End Using
            r.Inflate(-8, -8)
            TextRenderer.DrawText(g, item.Text, font, r, fore, TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class

    Public Class TileGroup
        Inherits Component
        Public ReadOnly Property Items As New List(Of TileItem)
        Public Property Name As String
    End Class

    Public Class TileItem
        Inherits Component
        Friend Owner As Control
        Public ReadOnly Property AppearanceItem As New Utils.StateAppearances
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public Property Id As Integer
        Public Property ItemSize As TileItemSize
        Public Property Name As String

        ''' <summary>The text of the first element; setting it redraws the tile.</summary>
        Public Property Text As String
            Get
                Return If(Elements.Count > 0, Elements(0).Text, "")
            End Get
            Set(value As String)
                If Elements.Count = 0 Then Elements.Add(New TileItemElement)
                Elements(0).Text = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class TileItemElement
        Public ReadOnly Property ImageOptions As New TileItemElementImageOptions
        Public Property Text As String
    End Class

    Public Class TileItemElementImageOptions
        Public Property Image As Image
        Public Property SvgImage As Utils.Svg.SvgImage
    End Class

End Namespace
