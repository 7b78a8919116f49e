' Stand-in for the DevExpress UI suite (not available here): DevExpress.Utils, .LookAndFeel,
' .XtraEditors(.Controls, .Repository) members the forms use. Style-only properties are just stored.
Namespace DevExpress.Utils
    ''' <summary>
    ''' Only Default and False are defined in this stub; the DevExpress enum also has True, so code
    ''' naming DefaultBoolean.True does not compile against it.
    ''' </summary>
    Public Enum DefaultBoolean
        [Default] = 0
        [False] = 2
    End Enum
    Public Enum HorzAlignment
        [Default] = 0
        Far = 3
    End Enum
    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        ''' <summary>
        ''' Setting a color or the font here leaves Options as it is in this stub, whereas
        ''' DevExpress turns on the matching flag, such as UseBackColor or UseFont, when the
        ''' property is set.
        ''' </summary>
        Public Property BackColor As Color = Color.Empty
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Empty
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
    End Enum
    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
    End Enum
    Public Enum ButtonPredefines
        Glyph = 0
        Combo = 1
    End Enum
    Public Enum CheckStyles
        Standard = 0
    End Enum
    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
    End Enum

    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Sub New()
        End Sub
        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Implements System.ComponentModel.ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject
        Public Property AutoHeight As Boolean = True
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property MaxLength As Integer
    End Class
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New DevExpress.XtraEditors.Controls.EditorButtonCollection
        Public Property TextEditStyle As DevExpress.XtraEditors.Controls.TextEditStyles
    End Class
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public Property DropDownRows As Integer = 7
    End Class
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String = ""
        Public Property CheckStyle As DevExpress.XtraEditors.Controls.CheckStyles
    End Class
End Namespace
