' Stands in for the DevExpress.Utils, DevExpress.LookAndFeel and DevExpress.Data members that the
' designers set: appearance objects, text options, formats, key shortcuts and their enums. They keep
' the values they are given and draw nothing themselves.

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum FormatType
        Numeric
    End Enum

    Public Enum HorzAlignment
        [Default]
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
    End Enum

    Public Enum WordWrap
        [Default]
    End Enum

    Public Enum Trimming
        [Default]
    End Enum

    Public Enum HKeyPrefix
        [Default]
    End Enum

    Public Enum ToolTipIconType
        None
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property HotkeyPrefix As HKeyPrefix
        Public Property Trimming As Trimming
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property GradientMode As System.Drawing.Drawing2D.LinearGradientMode
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>
    ''' DisplayFormat and EditFormat: FormatString such as "n2" is what the grid and CalcEdit show
    ''' numbers with.
    ''' </summary>
    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class

    Public Class KeyShortcut
        Public Sub New(ByVal key As Keys)
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Office2003
        Skin
    End Enum

    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum
    End Enum

End Namespace
