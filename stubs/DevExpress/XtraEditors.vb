' Stands in for the DevExpress.XtraEditors editors the forms use: CalcEdit (a numeric box),
' DateEdit (a date box), the repository items the grid columns and editors are set up with, the
' editor buttons, masks and the tile control of the main window (TileControl, TileGroup, TileItem,
' TileItemElement, TileItemFrame), whose tiles raise ItemClick when clicked.

Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum BorderStyles
        [Default]
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
    End Enum

    Public Enum ResizeMode
        [Default]
    End Enum

    Public Enum ShowDropDown
        SingleClick
    End Enum

    Public Enum TextEditStyles
        Standard
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(ByVal pKind As ButtonPredefines)
        End Sub

        ''' <summary>
        ''' All three constructors ignore their arguments, so the kind, caption, image and other
        ''' settings are not kept, unlike DevExpress, whose EditorButton stores them.
        ''' </summary>
        Public Sub New(ByVal pKind As ButtonPredefines, ByVal pCaption As String, ByVal pWidth As Integer,
                       ByVal pEnabled As Boolean, ByVal pVisible As Boolean, ByVal pIsLeft As Boolean,
                       ByVal pImageLocation As ImageLocation, ByVal pImage As Image, ByVal pShortcut As KeyShortcut,
                       ByVal pAppearance As AppearanceObject, ByVal pToolTip As String, ByVal pTag As Object,
                       ByVal pSuperTip As Object, ByVal pEnableImageTransparency As Boolean)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal pButton As EditorButton)
            Button = pButton
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        Numeric
    End Enum

    Public Enum AutoCompleteType
        [Default]
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
        Public Property AutoComplete As AutoCompleteType
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum ExportMode
        [Default]
    End Enum

    Public Class RepositoryItem
        Implements ISupportInitialize

        Public Property Name As String
        Public Property AutoHeight As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public Property AllowNullInput As DefaultBoolean
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Mask As New MaskProperties
    End Class

    ''' <summary>
    ''' In a grid column (GridColumn.ColumnEdit) each cell shows a button; clicking it raises
    ''' ButtonClick with that row focused.
    ''' </summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public Event ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

        Public ReadOnly Property Buttons As New List(Of EditorButton)

        Friend Sub RaiseButtonClick()
            ' The event always carries the first entry of Buttons (Nothing when the list is
            ' empty), whichever button was clicked, whereas DevExpress passes the button actually
            ' pressed.
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(If(Buttons.Count > 0, Buttons(0), Nothing)))
        End Sub
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit

        Public Property CloseUpKey As KeyShortcut
        Public Property AccessibleRole As AccessibleRole
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public Property BorderStyle As BorderStyles
        Public Property CharacterCasing As CharacterCasing
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property ExportMode As ExportMode
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property PopupResizeMode As ResizeMode
        Public Property ShowDropDown As ShowDropDown
        Public Property TextEditStyle As TextEditStyles
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public Property CloseUpKey As KeyShortcut
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemButtonEdit
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum ImageLocation
        MiddleCenter
    End Enum

    Public Enum TileItemContentAlignment
        MiddleCenter
    End Enum

    ''' <summary>
    ''' A numeric box. Value is the number shown, written with Properties.DisplayFormat (e.g. "n2"),
    ''' and follows what the user types.
    ''' </summary>
    Public Class CalcEdit
        Inherits TextBox

        Private mValue As Decimal
        Private mSetting As Boolean

        Public Sub New()
            TextAlign = HorizontalAlignment.Right
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemCalcEdit
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property ToolTipIconType As ToolTipIconType

        Public Property Value As Decimal
            Get
                Return mValue
            End Get
            Set(ByVal pValue As Decimal)
                mValue = pValue
                mSetting = True
                Text = pValue.ToString(Properties.DisplayFormat.FormatString)
                mSetting = False
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            ' Typed text that is not a number counts as 0.
            If Not mSetting Then Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, mValue)
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    ''' <summary>
    ''' A date box: DateTime and EditValue are the date shown, which the user can change.
    ''' </summary>
    Public Class DateEdit
        Inherits DateTimePicker

        Public Sub New()
            Format = DateTimePickerFormat.Short
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemDateEdit

        Public Property DateTime As Date
            Get
                Return Me.Value
            End Get
            Set(ByVal pValue As Date)
                Me.Value = pValue
            End Set
        End Property

        ''' <summary>
        ''' Nothing (no date) leaves the shown date as it is.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Me.Value
            End Get
            Set(ByVal pValue As Object)
                ' Unlike DevExpress, where a null EditValue empties the box, Nothing here keeps
                ' the last date shown, and the getter always returns a Date rather than Nothing.
                If pValue IsNot Nothing Then Me.Value = CDate(pValue)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shows every TileItem of its groups as a tile; a click on a tile raises that item's ItemClick.
    ''' </summary>
    Public Class TileControl
        Inherits FlowLayoutPanel

        Public Sub New()
            AutoScroll = True
        End Sub

        Public ReadOnly Property Groups As New List(Of TileGroup)
        Public Property MaxId As Integer

        Protected Overrides Sub OnCreateControl()
            ' The designer fills groups, items and elements before the window is shown.
            For Each g As TileGroup In Groups
                ' Tiles are built only once, when the control is created, so items added to a
                ' group afterwards never appear, unlike DevExpress, which shows them as they are
                ' added.
                For Each item As TileItem In g.Items
                    Me.Controls.Add(item.CreateTile())
                Next
            Next
            MyBase.OnCreateControl()
        End Sub
    End Class

    Public Class TileGroup
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Items As New List(Of TileItem)
    End Class

    Public Class TileItem
        Public Event ItemClick(ByVal sender As Object, ByVal e As TileItemEventArgs)

        Public Property BackgroundImage As Image
        Public Property FrameAnimationInterval As Integer
        Public Property Id As Integer
        Public Property IsLarge As Boolean
        Public Property Name As String
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public ReadOnly Property Frames As New List(Of TileItemFrame)

        Friend Function CreateTile() As Button
            Dim tile As New Button
            Dim texts As New List(Of String)
            ' Only the elements' texts and the first element's image reach the button; Frames,
            ' FrameAnimationInterval and ImageAlignment are ignored, so the tile never animates as
            ' a DevExpress tile with frames does.
            For Each el As TileItemElement In Elements
                texts.Add(el.Text)
                If tile.Image Is Nothing Then tile.Image = el.Image
            Next
            tile.Name = Name
            tile.Text = String.Join(vbCrLf, texts)
            tile.Size = If(IsLarge, New Size(248, 120), New Size(120, 120))
            tile.FlatStyle = FlatStyle.Flat
            tile.BackColor = Color.SteelBlue
            tile.ForeColor = Color.White
            tile.BackgroundImage = BackgroundImage
            tile.BackgroundImageLayout = ImageLayout.Stretch
            tile.TextAlign = ContentAlignment.BottomLeft
            AddHandler tile.Click, AddressOf Tile_Click
            Return tile
        End Function

        Private Sub Tile_Click(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ItemClick(Me, New TileItemEventArgs(Me))
        End Sub
    End Class

    Public Class TileItemElement
        Public Property Text As String
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
    End Class

    Public Class TileItemFrame
        Public Property BackgroundImage As Image
        Public Property Image As Image
        Public ReadOnly Property Elements As New List(Of TileItemElement)
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs

        Public Sub New(ByVal pItem As TileItem)
            Item = pItem
        End Sub

        Public ReadOnly Property Item As TileItem
    End Class

End Namespace
