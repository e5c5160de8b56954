' Stands in for DevExpress.XtraGrid as the forms use it: a GridControl that shows its MainView, a
' GridView over the DataTable given as DataSource, through a DataGridView. Only the view's
' GridColumns show (FieldName, Caption, Visible/VisibleIndex, Width, DisplayFormat, ColumnEdit,
' OptionsColumn). Row handles are positions in the table's DefaultView; the focused row follows the
' user's clicks and keys and the view's own moves.

Imports System.ComponentModel
Imports System.Data
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Grid As New DataGridView
        Private mDataSource As Object

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Me.Controls.Add(Grid)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property MainView As BaseView
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        ''' <summary>
        ''' A DataTable; the main view shows its rows and focuses the first.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal pValue As Object)
                mDataSource = pValue
                DirectCast(MainView, GridView).SetDataSource(DirectCast(pValue, DataTable))
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            ' By now the designer has given the view its columns.
            DirectCast(MainView, GridView).Attach(Grid)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            DirectCast(MainView, GridView).RaiseGotFocus()
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            DirectCast(MainView, GridView).RaiseLostFocus()
        End Sub
    End Class

    Public Class GridSummaryItem
        Private mSummaryValue As Object

        ''' <summary>
        ''' The total of the column's cells, as of the view's last UpdateTotalSummary.
        ''' </summary>
        Public ReadOnly Property SummaryValue As Object
            Get
                Return mSummaryValue
            End Get
        End Property

        Friend Sub SetSummaryValue(ByVal pValue As Object)
            mSummaryValue = pValue
        End Sub
    End Class

    ''' <summary>
    ''' Sum is the only summary kind the designers use, so every summary item sums its column.
    ''' </summary>
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New(ByVal pSummaryType As SummaryItemType)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumnOptions
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowSort As DefaultBoolean
    End Class

    Public Class GridColumnFilterOptions
        Public Property AllowAutoFilter As Boolean
        Public Property AllowFilter As Boolean
    End Class

    Public Class GridColumn
        Public Property Name As String
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New GridColumnOptions
        Public ReadOnly Property OptionsFilter As New GridColumnFilterOptions
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                Return If(Summary.Count > 0, DirectCast(Summary(0), GridColumnSummaryItem), Nothing)
            End Get
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        ''' <summary>
        ''' The column bound to fieldName, or Nothing.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return Find(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Implements ISupportInitialize

        Public Property Name As String
        Public Property GridControl As GridControl

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal pColumn As GridColumn, ByVal pValue As Object)
            Column = pColumn
            Value = pValue
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridViewAppearances
        Public ReadOnly Property ColumnFilterButton As New AppearanceObject
        Public ReadOnly Property ColumnFilterButtonActive As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FilterCloseButton As New AppearanceObject
        Public ReadOnly Property FilterPanel As New AppearanceObject
        Public ReadOnly Property FixedLine As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupButton As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property HideSelectionRow As New AppearanceObject
        Public ReadOnly Property HorzLine As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property VertLine As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Public Property AutoPopulateColumns As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean
        Public Property AllowGroup As Boolean
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class

    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property ShowGroupPanel As Boolean
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class GridView
        Inherits BaseView

        ''' <summary>
        ''' Raised when the user has edited a cell and by SetFocusedRowCellValue.
        ''' </summary>
        Public Event CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
        ''' <summary>
        ''' Raised on a double-click on a row, with that row focused.
        ''' </summary>
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler

        Private Const ButtonWidth As Integer = 18

        Private WithEvents mGrid As DataGridView
        Private mEditor As Control
        Private mTable As DataTable
        Private mFocused As Integer = -1
        ' True while the view itself changes rows, values or focus, so the DataGridView's own
        ' notifications of it are not taken for the user's.
        Private mBusy As Boolean

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property PaintStyleName As String

        Public ReadOnly Property RowCount As Integer
            Get
                If mTable Is Nothing Then Return 0
                Return mTable.DefaultView.Count
            End Get
        End Property

        ''' <summary>
        ''' The focused row's position in the bound table's DefaultView, -1 when there is none.
        ''' </summary>
        Public Property FocusedRowHandle As Integer
            Get
                Return mFocused
            End Get
            Set(ByVal pValue As Integer)
                mFocused = pValue
                ShowFocusedRow()
            End Set
        End Property

        Public Sub MoveFirst()
            If RowCount > 0 Then FocusedRowHandle = 0
        End Sub

        Public Sub MoveNext()
            If mFocused < RowCount - 1 Then FocusedRowHandle = mFocused + 1
        End Sub

        Public Sub MoveLast()
            If RowCount > 0 Then FocusedRowHandle = RowCount - 1
        End Sub

        ''' <summary>
        ''' Adds an empty row to the bound table and focuses it.
        ''' </summary>
        Public Sub AddNewRow()
            Dim newRow As DataRow = mTable.NewRow()
            mBusy = True
            Try
                mTable.Rows.Add(newRow)
            Finally
                mBusy = False
            End Try
            For i As Integer = 0 To RowCount - 1
                If mTable.DefaultView(i).Row Is newRow Then FocusedRowHandle = i
            Next
        End Sub

        Public Sub DeleteRow(ByVal rowHandle As Integer)
            If rowHandle < 0 OrElse rowHandle >= RowCount Then Exit Sub
            mBusy = True
            Try
                mTable.DefaultView(rowHandle).Row.Delete()
            Finally
                mBusy = False
            End Try
            FocusedRowHandle = Math.Min(rowHandle, RowCount - 1)
        End Sub

        ''' <summary>
        ''' The focused row's cell (DBNull when empty), or Nothing when no row is focused.
        ''' </summary>
        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            If mFocused < 0 OrElse mFocused >= RowCount Then Return Nothing
            Return mTable.DefaultView(mFocused).Row(fieldName)
        End Function

        Public Sub SetFocusedRowCellValue(ByVal column As GridColumn, ByVal pValue As Object)
            If mFocused < 0 OrElse mFocused >= RowCount Then Exit Sub
            Dim row As DataRow = mTable.DefaultView(mFocused).Row
            mBusy = True
            Try
                row(column.FieldName) = If(pValue, DBNull.Value)
            Finally
                mBusy = False
            End Try
            If mFocused < mGrid.Rows.Count Then mGrid.InvalidateRow(mFocused)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(column, row(column.FieldName)))
        End Sub

        ''' <summary>
        ''' Sums each column that has a summary item into its SummaryValue (empty cells count 0).
        ''' </summary>
        Public Sub UpdateTotalSummary()
            For Each column As GridColumn In Columns
                For Each item As GridSummaryItem In column.Summary
                    Dim total As Decimal = 0
                    For i As Integer = 0 To RowCount - 1
                        Dim cell As Object = mTable.DefaultView(i).Row(column.FieldName)
                        If Not IsDBNull(cell) Then total += CDec(cell)
                    Next
                    item.SetSummaryValue(total)
                Next
            Next
        End Sub

        ''' <summary>
        ''' Sets up the grid control's DataGridView with the visible columns, in VisibleIndex order.
        ''' </summary>
        Friend Sub Attach(ByVal grid As DataGridView)
            mGrid = grid
            mGrid.AutoGenerateColumns = False
            mGrid.AllowUserToAddRows = False
            mGrid.AllowUserToDeleteRows = False
            mGrid.MultiSelect = False
            ' Typing opens a cell's editor; F2 is left to the forms (Frm_sale saves with it).
            mGrid.EditMode = DataGridViewEditMode.EditOnKeystroke
            mGrid.RowHeadersVisible = OptionsView.ShowIndicator
            Dim shown As List(Of GridColumn) = Columns.FindAll(Function(c) c.Visible)
            shown.Sort(Function(a, b) a.VisibleIndex.CompareTo(b.VisibleIndex))
            For Each column As GridColumn In shown
                Dim cellColumn As New DataGridViewTextBoxColumn
                cellColumn.Tag = column
                cellColumn.Name = column.Name
                cellColumn.DataPropertyName = column.FieldName
                cellColumn.HeaderText = column.Caption
                cellColumn.Width = column.Width
                cellColumn.ReadOnly = Not column.OptionsColumn.AllowEdit
                If column.OptionsColumn.AllowSort = DefaultBoolean.False Then cellColumn.SortMode = DataGridViewColumnSortMode.NotSortable
                cellColumn.DefaultCellStyle.Format = column.DisplayFormat.FormatString
                If cellColumn.DefaultCellStyle.Format = "" AndAlso column.ColumnEdit IsNot Nothing Then
                    cellColumn.DefaultCellStyle.Format = column.ColumnEdit.DisplayFormat.FormatString
                End If
                mGrid.Columns.Add(cellColumn)
            Next
        End Sub

        Friend Sub SetDataSource(ByVal table As DataTable)
            mBusy = True
            Try
                mTable = table
                mGrid.DataSource = table
            Finally
                mBusy = False
            End Try
            FocusedRowHandle = If(RowCount > 0, 0, -1)
        End Sub

        Friend Sub RaiseGotFocus()
            RaiseEvent GotFocus(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseLostFocus()
            RaiseEvent LostFocus(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Moves the DataGridView's current cell to the focused row, when the grid shows that row.
        ''' </summary>
        Private Sub ShowFocusedRow()
            If mGrid Is Nothing OrElse mFocused < 0 OrElse mFocused >= mGrid.Rows.Count OrElse mGrid.Columns.Count = 0 Then Exit Sub
            Dim columnIndex As Integer = If(mGrid.CurrentCell Is Nothing, 0, mGrid.CurrentCell.ColumnIndex)
            mBusy = True
            Try
                mGrid.CurrentCell = mGrid.Rows(mFocused).Cells(columnIndex)
            Finally
                mBusy = False
            End Try
        End Sub

        Private Function ColumnAt(ByVal columnIndex As Integer) As GridColumn
            Return DirectCast(mGrid.Columns(columnIndex).Tag, GridColumn)
        End Function

        ''' <summary>
        ''' The button editor of a column whose ColumnEdit is a RepositoryItemButtonEdit (not one of
        ''' the editors built on it), or Nothing.
        ''' </summary>
        Private Function ButtonEditAt(ByVal columnIndex As Integer) As RepositoryItemButtonEdit
            If columnIndex < 0 Then Return Nothing
            Dim edit As RepositoryItem = ColumnAt(columnIndex).ColumnEdit
            If edit Is Nothing OrElse edit.GetType() IsNot GetType(RepositoryItemButtonEdit) Then Return Nothing
            Return DirectCast(edit, RepositoryItemButtonEdit)
        End Function

        Private Sub mGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.CurrentCellChanged
            If Not mBusy AndAlso mGrid.CurrentCell IsNot Nothing Then mFocused = mGrid.CurrentCell.RowIndex
        End Sub

        Private Sub mGrid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles mGrid.CellValueChanged
            If mBusy OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            mFocused = e.RowIndex
            Dim column As GridColumn = ColumnAt(e.ColumnIndex)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(column, GetFocusedRowCellValue(column.FieldName)))
        End Sub

        Private Sub mGrid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles mGrid.CellDoubleClick
            If e.RowIndex < 0 Then Exit Sub
            mFocused = e.RowIndex
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Private Sub mGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mGrid.KeyDown
            ' A key that opened the cell's editor has already reached the view through the editor.
            If Not mGrid.IsCurrentCellInEditMode Then RaiseEvent KeyDown(Me, e)
        End Sub

        Private Sub mGrid_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles mGrid.EditingControlShowing
            If mEditor IsNot Nothing Then RemoveHandler mEditor.KeyDown, AddressOf Editor_KeyDown
            If mEditor IsNot Nothing Then RemoveHandler mEditor.PreviewKeyDown, AddressOf Editor_PreviewKeyDown
            mEditor = e.Control
            AddHandler mEditor.KeyDown, AddressOf Editor_KeyDown
            AddHandler mEditor.PreviewKeyDown, AddressOf Editor_PreviewKeyDown
        End Sub

        ''' <summary>
        ''' Tab and Enter end the edit in the DataGridView's own key handling, which removes the
        ''' editor; Mono then moves a focus the editor still holds out of the grid, to the form's first
        ''' box, and back. The grid takes the focus first, so it stays in the grid.
        ''' </summary>
        Private Sub Editor_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
            If e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.Enter Then mGrid.Focus()
        End Sub

        ''' <summary>
        ''' Keys typed into a cell's editor are the view's keys too. Escape drops the edit, Enter ends
        ''' it, and Tab (Shift+Tab) also moves to the next (previous) cell: Mono hands these keys to
        ''' the editor rather than to the DataGridView.
        ''' </summary>
        Private Sub Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
            If e.KeyCode <> Keys.Escape AndAlso e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Tab Then Exit Sub
            e.Handled = True
            If e.KeyCode = Keys.Escape Then mGrid.CancelEdit()
            mGrid.EndEdit()
            ' The editor that had the focus is gone; the grid takes it back.
            mGrid.Focus()
            If e.KeyCode <> Keys.Tab OrElse mGrid.CurrentCell Is Nothing Then Exit Sub
            Dim rowIndex As Integer = mGrid.CurrentCell.RowIndex
            Dim columnIndex As Integer = mGrid.CurrentCell.ColumnIndex + If(e.Shift, -1, 1)
            If columnIndex >= mGrid.Columns.Count AndAlso rowIndex < mGrid.Rows.Count - 1 Then
                columnIndex = 0
                rowIndex += 1
            ElseIf columnIndex < 0 AndAlso rowIndex > 0 Then
                columnIndex = mGrid.Columns.Count - 1
                rowIndex -= 1
            End If
            If columnIndex >= 0 AndAlso columnIndex < mGrid.Columns.Count Then mGrid.CurrentCell = mGrid.Rows(rowIndex).Cells(columnIndex)
        End Sub

        Private Sub mGrid_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles mGrid.CellPainting
            If e.RowIndex < 0 OrElse ButtonEditAt(e.ColumnIndex) Is Nothing Then Exit Sub
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim bounds As New Rectangle(e.CellBounds.Right - ButtonWidth - 1, e.CellBounds.Top + 1, ButtonWidth, e.CellBounds.Height - 3)
            ControlPaint.DrawButton(e.Graphics, bounds, ButtonState.Normal)
            TextRenderer.DrawText(e.Graphics, "...", mGrid.Font, bounds, Color.Black)
            e.Handled = True
        End Sub

        Private Sub mGrid_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles mGrid.CellMouseClick
            If e.RowIndex < 0 OrElse e.Button <> MouseButtons.Left Then Exit Sub
            Dim edit As RepositoryItemButtonEdit = ButtonEditAt(e.ColumnIndex)
            If edit Is Nothing OrElse e.X < mGrid.Columns(e.ColumnIndex).Width - ButtonWidth - 1 Then Exit Sub
            mGrid.EndEdit()
            mFocused = e.RowIndex
            edit.RaiseButtonClick()
        End Sub
    End Class

End Namespace
