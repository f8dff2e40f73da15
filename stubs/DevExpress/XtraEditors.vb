' Stand-in for DevExpress (DevExpress.XtraEditors) written for GartaVan: only what its files use.
Namespace XtraEditors

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Property AutoSizeMode As LabelAutoSizeMode
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As Repository.RepositoryItemCheckEdit
        Public Property ShowToolTips As Boolean

        Public Sub New()
            Properties = New Repository.RepositoryItemCheckEdit(Me)
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox
        Private _editValue As Object
        Public ReadOnly Property Properties As New Repository.RepositoryItemPictureEdit

        ''' <summary>The picture shown; an Image value is displayed.</summary>
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                _editValue = value
                ' A value that is not an Image, such as a byte array, shows no picture in this
                ' stub, whereas the DevExpress PictureEdit also loads its picture from a byte
                ' array.
                Image = TryCast(value, Image)
            End Set
        End Property
    End Class

End Namespace

Namespace XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum CameraMenuItemVisibility
        [Auto]
        Always
        Never
    End Enum

End Namespace

Namespace XtraEditors.Repository

    ''' <summary>Settings of an editor, kept apart from the editor control.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private ReadOnly owner As CheckEdit

        Public Sub New(owner As CheckEdit)
            Me.owner = owner
        End Sub

        ''' <summary>The text beside the box.</summary>
        Public Property Caption As String
            Get
                Return owner.Text
            End Get
            Set(value As String)
                owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property BorderStyle As Controls.BorderStyles
        Public Property ShowCameraMenuItem As Controls.CameraMenuItemVisibility
    End Class

End Namespace
