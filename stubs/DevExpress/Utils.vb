' Stand-in for DevExpress WinForms (DevExpress.Utils and DevExpress.LookAndFeel), written from the
' board's calls: the appearance and look-and-feel settings that its controls read.

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Center
    End Enum

    Public Enum FormatType
        None
        Numeric
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType = FormatType.None
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>
    ''' Font and colours of a control or of a part of the grid. Changed tells the owner to restyle.
    ''' </summary>
    Public Class AppearanceObject
        Private mFont As Font
        Private mForeColor As Color
        Private mBackColor As Color

        Public Event Changed As EventHandler

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor2 As Color
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ' Gives the control the font and colours that are set here.
        Public Sub ApplyTo(ctl As Control)
            If mFont IsNot Nothing Then ctl.Font = mFont
            If Not mForeColor.IsEmpty Then ctl.ForeColor = mForeColor
            If Not mBackColor.IsEmpty Then ctl.BackColor = mBackColor
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        [Default]
        Flat
    End Enum

    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Default
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    ''' <summary>
    ''' The look and feel that the program picks for its controls; it keeps the skin name it is given.
    ''' </summary>
    Public Class DefaultLookAndFeel
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

End Namespace
