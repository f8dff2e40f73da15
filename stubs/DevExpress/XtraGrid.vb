' Stand-in for DevExpress (DevExpress.XtraGrid and the grid's repository editor) written for GartaVan: only what its files use.
Namespace XtraGrid

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize
        Public Property DataSource As Object
        Public Property MainView As Views.Base.BaseView
        Public ReadOnly Property ViewCollection As New List(Of Views.Base.BaseView)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace XtraGrid.Columns

    Public Class GridColumn
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property AppearanceCell As New Utils.AppearanceObject
        Public ReadOnly Property AppearanceHeader As New Utils.AppearanceObject
        Public ReadOnly Property DisplayFormat As New Utils.FormatInfo
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        ''' <summary>The column bound to fieldName, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

End Namespace

Namespace XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer

        Public Sub New(focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

End Namespace

Namespace XtraGrid.Views.Grid

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As Utils.AppearanceObject

        Public Sub New(rowHandle As Integer, appearance As Utils.AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New Utils.AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New Utils.AppearanceObject
        Public ReadOnly Property CustomizationFormHint As New Utils.AppearanceObject
        Public ReadOnly Property DetailTip As New Utils.AppearanceObject
        Public ReadOnly Property Empty As New Utils.AppearanceObject
        Public ReadOnly Property EvenRow As New Utils.AppearanceObject
        Public ReadOnly Property FilterCloseButton As New Utils.AppearanceObject
        Public ReadOnly Property FilterPanel As New Utils.AppearanceObject
        Public ReadOnly Property FixedLine As New Utils.AppearanceObject
        Public ReadOnly Property FocusedCell As New Utils.AppearanceObject
        Public ReadOnly Property FocusedRow As New Utils.AppearanceObject
        Public ReadOnly Property FooterPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupButton As New Utils.AppearanceObject
        Public ReadOnly Property GroupFooter As New Utils.AppearanceObject
        Public ReadOnly Property GroupPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupRow As New Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New Utils.AppearanceObject
        Public ReadOnly Property HideSelectionRow As New Utils.AppearanceObject
        Public ReadOnly Property HorzLine As New Utils.AppearanceObject
        Public ReadOnly Property OddRow As New Utils.AppearanceObject
        Public ReadOnly Property Preview As New Utils.AppearanceObject
        Public ReadOnly Property Row As New Utils.AppearanceObject
        Public ReadOnly Property RowSeparator As New Utils.AppearanceObject
        Public ReadOnly Property SelectedRow As New Utils.AppearanceObject
        Public ReadOnly Property TopNewRow As New Utils.AppearanceObject
        Public ReadOnly Property VertLine As New Utils.AppearanceObject
        Public ReadOnly Property ViewCaption As New Utils.AppearanceObject
    End Class

    Public Class GridViewPrintAppearances
        Public ReadOnly Property EvenRow As New Utils.AppearanceObject
        Public ReadOnly Property FilterPanel As New Utils.AppearanceObject
        Public ReadOnly Property FooterPanel As New Utils.AppearanceObject
        Public ReadOnly Property GroupFooter As New Utils.AppearanceObject
        Public ReadOnly Property GroupRow As New Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New Utils.AppearanceObject
        Public ReadOnly Property Lines As New Utils.AppearanceObject
        Public ReadOnly Property OddRow As New Utils.AppearanceObject
        Public ReadOnly Property Preview As New Utils.AppearanceObject
        Public ReadOnly Property Row As New Utils.AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Public Property AllowAddRows As Utils.DefaultBoolean
        Public Property AllowDeleteRows As Utils.DefaultBoolean
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As Utils.DefaultBoolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class

    ''' <summary>The rows and columns of a GridControl. Only its surface is here so far; the grid's
    ''' behaviour is added separately.</summary>
    Public Class GridView
        Inherits Base.BaseView

        Public Event ColumnFilterChanged(sender As Object, e As EventArgs)
        Public Event FocusedRowChanged(sender As Object, e As Base.FocusedRowChangedEventArgs)
        Public Event GotFocus(sender As Object, e As EventArgs)
        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property AppearancePrint As New GridViewPrintAppearances
        Public ReadOnly Property Columns As New Columns.GridColumnCollection
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property GridControl As GridControl
        Public Property GroupPanelText As String
        Public Property RowHeight As Integer

        Public ReadOnly Property RowCount As Integer
            Get
                Throw New NotImplementedException()
            End Get
        End Property

        Public Sub BestFitColumns()
            Throw New NotImplementedException()
        End Sub

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Throw New NotImplementedException()
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As Columns.GridColumn) As String
            Throw New NotImplementedException()
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Throw New NotImplementedException()
        End Function
    End Class

End Namespace

Namespace XtraEditors.Mask

    Public Enum MaskType
        None
        Simple
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

End Namespace

Namespace XtraEditors.Repository

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New XtraEditors.Mask.MaskProperties
    End Class

End Namespace
