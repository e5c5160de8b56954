' Stand-in for Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator, the calculator control
' of Frm_calcreduce. A small working calculator: digits, decimal point, + - x /, = and C, by its
' buttons and by keys. Text is the number shown; setting Text sets the display.
Namespace Infragistics.Win.UltraWinEditors.UltraWinCalc

    Public Class UltraCalculator
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private mDisplay As New Label
        Private mAccumulator As Decimal = 0
        Private mOperator As String = ""
        Private mNewEntry As Boolean = True
        Private mOperand As Boolean = False

        Public Sub New()
            Dim mKeys As String() = {"7", "8", "9", "/", "4", "5", "6", "x", "1", "2", "3", "-", "0", ".", "=", "+", "C"}
            Dim mTable As New TableLayoutPanel
            mTable.Dock = DockStyle.Fill
            mTable.ColumnCount = 4
            mTable.RowCount = 5
            For i As Integer = 0 To 3
                mTable.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25))
            Next
            For i As Integer = 0 To 4
                mTable.RowStyles.Add(New RowStyle(SizeType.Percent, 20))
            Next
            For i As Integer = 0 To mKeys.Length - 1
                Dim mButton As New Button
                mButton.Text = mKeys(i)
                mButton.Dock = DockStyle.Fill
                AddHandler mButton.Click, AddressOf Button_Click
                AddHandler mButton.KeyPress, AddressOf Key_Press
                mTable.Controls.Add(mButton, i Mod 4, i \ 4)
                If mKeys(i) = "C" Then mTable.SetColumnSpan(mButton, 4)
            Next
            mDisplay.Dock = DockStyle.Top
            mDisplay.Height = 40
            mDisplay.TextAlign = ContentAlignment.MiddleRight
            mDisplay.BorderStyle = BorderStyle.Fixed3D
            mDisplay.Font = New Font(mDisplay.Font.FontFamily, 16)
            mDisplay.Text = "0"
            Me.Controls.Add(mTable)
            Me.Controls.Add(mDisplay)
        End Sub

        ''' <summary>
        ''' The number shown. Setting it shows the number and the next digit starts a new entry.
        ''' </summary>
        <System.ComponentModel.Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return mDisplay.Text
            End Get
            Set(ByVal value As String)
                If String.IsNullOrEmpty(value) Then value = "0"
                mDisplay.Text = value
                mNewEntry = True
                mOperand = True
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Press(CType(sender, Button).Text)
        End Sub

        Private Sub Key_Press(ByVal sender As System.Object, ByVal e As KeyPressEventArgs)
            Dim mKey As String = e.KeyChar
            Select Case mKey
                Case "*", "X" : mKey = "x"
                Case vbCr : mKey = "="
                Case "c", Chr(27) : mKey = "C"
            End Select
            If "0123456789./x-+=C".Contains(mKey) Then
                Press(mKey)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Key_Press(Me, e)
            MyBase.OnKeyPress(e)
        End Sub

        Private Sub Press(ByVal key As String)
            Select Case key
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    If mNewEntry Or mDisplay.Text = "0" Then
                        mDisplay.Text = key
                    Else
                        mDisplay.Text = mDisplay.Text & key
                    End If
                    mNewEntry = False
                    mOperand = True
                Case "."
                    If mNewEntry Then
                        mDisplay.Text = "0."
                    ElseIf Not mDisplay.Text.Contains(".") Then
                        mDisplay.Text = mDisplay.Text & "."
                    End If
                    mNewEntry = False
                    mOperand = True
                Case "+", "-", "x", "/"
                    If mOperator <> "" And mOperand Then Calculate()
                    mAccumulator = Value()
                    mOperator = key
                    mNewEntry = True
                    mOperand = False
                Case "="
                    If mOperator <> "" Then Calculate()
                    mOperator = ""
                    mNewEntry = True
                Case "C"
                    mAccumulator = 0
                    mOperator = ""
                    mDisplay.Text = "0"
                    mNewEntry = True
                    mOperand = False
            End Select
        End Sub

        ''' <summary>
        ''' Applies the pending operator to the stored number and the one shown; a division by
        ''' zero shows 0.
        ''' </summary>
        Private Sub Calculate()
            Dim mResult As Decimal = 0
            Select Case mOperator
                Case "+" : mResult = mAccumulator + Value()
                Case "-" : mResult = mAccumulator - Value()
                Case "x" : mResult = mAccumulator * Value()
                Case "/" : If Value() <> 0 Then mResult = mAccumulator / Value()
            End Select
            mDisplay.Text = mResult.ToString("G29", System.Globalization.CultureInfo.InvariantCulture)
        End Sub

        Private Function Value() As Decimal
            Return Decimal.Parse(mDisplay.Text, System.Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
