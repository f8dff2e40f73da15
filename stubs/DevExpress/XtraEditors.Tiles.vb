' Stand-in for DevExpress (DevExpress.XtraEditors tiles) written for GartaVan: only what its files use.
Namespace XtraEditors

    Public Enum TileItemSize
        [Default]
        Medium
        Wide
    End Enum

    Public Class TileControl
        Inherits Control
        Public ReadOnly Property Groups As New List(Of TileGroup)
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property MaxId As Integer
        Public Property Orientation As Orientation
        Public Property Position As Integer
        Public Property VerticalContentAlignment As Utils.VertAlignment
    End Class

    Public Class TileGroup
        Inherits Component
        Public ReadOnly Property Items As New List(Of TileItem)
        Public Property Name As String
    End Class

    Public Class TileItem
        Inherits Component
        Public ReadOnly Property AppearanceItem As New Utils.StateAppearances
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public Property Id As Integer
        Public Property ItemSize As TileItemSize
        Public Property Name As String
        Public Property Text As String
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
