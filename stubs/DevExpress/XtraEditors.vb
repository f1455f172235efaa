' Stand-in for DevExpress WinForms (DevExpress.XtraEditors), written from the board's calls: each
' editor is the System.Windows.Forms control that it stands for, styled by its Appearance.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum CheckStyles
        [Default]
        UserDefined
    End Enum

    Public Enum StyleIndeterminate
        [Default]
        Inactive
    End Enum

    Public Class EditorButton
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Implements ISupportInitialize

        ' The editor that shows these properties, if there is one.
        Friend OwnerEdit As Control

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A check box: the caption of a CheckEdit, or in a grid column the picture for each value.
    ''' </summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private mCaption As String = ""

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                If OwnerEdit IsNot Nothing Then OwnerEdit.Text = value
            End Set
        End Property

        Public Property CheckStyle As CheckStyles = CheckStyles.Default
        Public Property NullStyle As StyleIndeterminate = StyleIndeterminate.Default
        Public Property PictureChecked As Image
        Public Property PictureGrayed As Image
        Public Property PictureUnchecked As Image
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New List(Of EditorButton)

        ' The range that the user can spin or type the value in.
        Public WriteOnly Property MaxValue As Decimal
            Set(value As Decimal)
                ' MinValue and MaxValue can only be set here, and only on a SpinEdit's own
                ' Properties, since they write straight to its NumericUpDown. DevExpress lets both
                ' be read and set on any RepositoryItemSpinEdit, and takes both at zero as no
                ' limit, where here that pins the value to zero.
                CType(OwnerEdit, NumericUpDown).Maximum = value
            End Set
        End Property

        Public WriteOnly Property MinValue As Decimal
            Set(value As Decimal)
                CType(OwnerEdit, NumericUpDown).Minimum = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public Shadows Property BorderStyle As BorderStyles = BorderStyles.Default
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            Me.AutoSize = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties.OwnerEdit = Me
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemCheckEdit

        ' The box's state as a value: ValueChecked when checked, else ValueUnchecked.
        Public Property EditValue As Object
            Get
                Return If(Me.Checked, Properties.ValueChecked, Properties.ValueUnchecked)
            End Get
            Set(value As Object)
                Me.Checked = Object.Equals(value, Properties.ValueChecked)
            End Set
        End Property
    End Class

    Public Class SpinEdit
        Inherits NumericUpDown

        Public Sub New()
            Me.Minimum = Decimal.MinValue
            Me.Maximum = Decimal.MaxValue
            Properties.OwnerEdit = Me
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemSpinEdit

        ' The number shown, which the user can change.
        Public Property EditValue As Object
            Get
                Return Me.Value
            End Get
            Set(value As Object)
                ' Nothing becomes 0 and DBNull.Value fails the CDec conversion here, where a
                ' DevExpress SpinEdit keeps a null or DBNull value and shows an empty box.
                Me.Value = CDec(value)
            End Set
        End Property
    End Class

End Namespace
