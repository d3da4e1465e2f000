'******************************************************
'Stand-in for GrapeCity MultiRow for Windows Forms (GrapeCity.Win.MultiRow): the grid.
'GcMultiRow is a DataGridView that shows its template's cells as one line of columns (column
'index = CellIndex), binds DataSource through the cells' DataField, and raises the MultiRow
'events CellEnter, CellValidated and CellParsing with the row and cell index. Enter moves to
'the next cell once registered; a move asked for from inside a cell event waits until the
'event is over. Written for DataGridView under Mono. Only the members H1210NE's form uses.
'******************************************************
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms

Namespace GrapeCity.Win.MultiRow

    Public Class GcMultiRow
        Inherits DataGridView

        Private mobjTemplate As Template
        Private menmEditMode As EditMode
        Private mintEvent As Integer                    ' depth of our CellEnter/CellValidated
        Private mptValidated As New Point(-1, -1)       ' the current cell, once CellValidated was raised
        Private mblnLeft As Boolean = True              ' the focus is outside the grid
        Private mblnMove As Boolean                     ' a move by a key or by CurrentCellPosition

        Public Sub New()
            AutoGenerateColumns = False
            RowHeadersVisible = False
            EnableHeadersVisualStyles = False
            AllowUserToResizeRows = False
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        End Sub

        Public Shadows Event CellValidated As EventHandler(Of CellEventArgs)
        Public Shadows Event CellEnter As EventHandler(Of CellEventArgs)
        Public Shadows Event CellParsing As EventHandler(Of CellParsingEventArgs)

        Public ReadOnly Property ShortcutKeyManager As New ShortcutKeyManager
        Public Shadows ReadOnly Property AlternatingRowsDefaultCellStyle As New CellStyle
        Public Property AllowUserToZoom As Boolean

        Public Property AllowUserToResize As Boolean
            Get
                Return AllowUserToResizeColumns
            End Get
            Set(ByVal value As Boolean)
                AllowUserToResizeColumns = value
            End Set
        End Property

        ' EditOnKeystroke: typing starts editing (F2 too, as DataGridView does).
        Public Shadows Property EditMode As EditMode
            Get
                Return menmEditMode
            End Get
            Set(ByVal value As EditMode)
                menmEditMode = value
                MyBase.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            End Set
        End Property

        '****** Template / NOTE: each cell of the template's row becomes a column, in CellIndex order ******
        Public Property Template As Template
            Get
                Return mobjTemplate
            End Get
            Set(ByVal value As Template)
                mobjTemplate = value
                MyBase.CurrentCell = Nothing                ' Mono fails to leave a cell of a removed column
                Columns.Clear()
                For Each objCell As Cell In value.Row.Cells
                    Dim col As DataGridViewColumn
                    If TypeOf objCell Is CheckBoxCell Then col = New DataGridViewCheckBoxColumn Else col = New DataGridViewTextBoxColumn With {.CellTemplate = New GcTextCell}
                    col.Tag = objCell
                    col.Name = objCell.Name
                    col.DataPropertyName = objCell.DataField
                    col.Width = Math.Max(objCell.Size.Width, col.MinimumWidth)
                    col.Visible = objCell.Visible AndAlso objCell.Size.Width > 0
                    ' Labels, disabled cells and check boxes take no typing (MouseClick flips a check).
                    col.ReadOnly = Not (objCell.Enabled AndAlso objCell.Selectable) OrElse TypeOf objCell Is LabelCell OrElse TypeOf objCell Is CheckBoxCell
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                    SubStyle(col.DefaultCellStyle, objCell.Style)
                    col.DefaultCellStyle.DataSourceNullValue = Nothing
                    ' A header belongs to the cell below it: same X, visible, not zero wide.
                    For Each objHead As Cell In value.ColumnHeaders.SelectMany(Function(s) s.Cells)
                        If objHead.Visible AndAlso objHead.Size.Width > 0 AndAlso objHead.Location.X = objCell.Location.X Then
                            col.HeaderText = CStr(objHead.Value)
                            SubStyle(col.HeaderCell.Style, objHead.Style)
                        End If
                    Next
                    Columns.Add(col)
                Next
                ' Rows are at least a line of the cells' font high (with a kanji): DataGridView under
                ' Mono leaves out text that does not fit.
                RowTemplate.Height = value.Row.Cells.Where(Function(c) c.Style IsNot Nothing AndAlso c.Style.Font IsNot Nothing).Select(Function(c) TextRenderer.MeasureText("行", c.Style.Font).Height + 4).DefaultIfEmpty(1).Max()
                RowTemplate.Height = Math.Max(value.Row.Height, RowTemplate.Height)
                If value.ColumnHeaders.Count > 0 Then ColumnHeadersHeight = Math.Max(value.ColumnHeaders(0).Height, 4)
            End Set
        End Property

        Private Shared Sub SubStyle(ByVal objTo As DataGridViewCellStyle, ByVal objFrom As CellStyle)
            If objFrom Is Nothing Then Return
            objTo.BackColor = objFrom.BackColor
            objTo.ForeColor = objFrom.ForeColor
            If objFrom.Font IsNot Nothing Then objTo.Font = objFrom.Font
            objTo.Format = If(objFrom.Format, "")
            objTo.Alignment = CType([Enum].Parse(GetType(DataGridViewContentAlignment), objFrom.TextAlign.ToString()), DataGridViewContentAlignment)
        End Sub

        Private Function FncCell(ByVal intCol As Integer) As Cell
            Return CType(Columns(intCol).Tag, Cell)
        End Function

        '****** cells and rows ******
        Default Public Shadows ReadOnly Property Item(ByVal rowIndex As Integer, ByVal cellName As String) As Cell
            Get
                Return New Cell(Me, rowIndex, Columns(cellName).Index)
            End Get
        End Property

        Public Shadows ReadOnly Property CurrentCell As Cell
            Get
                If MyBase.CurrentCell Is Nothing Then Return Nothing
                Return New Cell(Me, MyBase.CurrentCell.RowIndex, MyBase.CurrentCell.ColumnIndex)
            End Get
        End Property

        Public Shadows ReadOnly Property CurrentRow As Row
            Get
                If MyBase.CurrentCell Is Nothing Then Return Nothing
                Return Rows(MyBase.CurrentCell.RowIndex)
            End Get
        End Property

        Public Shadows ReadOnly Property Rows As New RowCollection(Me)

        Friend Function FncValue(ByVal intRow As Integer, ByVal intCol As Integer) As Object
            Dim objValue As Object = MyBase.Rows(intRow).Cells(intCol).Value
            If objValue Is DBNull.Value OrElse "".Equals(objValue) Then Return Nothing
            Return objValue
        End Function

        Friend Sub SubValue(ByVal intRow As Integer, ByVal intCol As Integer, ByVal objValue As Object)
            MyBase.Rows(intRow).Cells(intCol).Value = FncBoundType(intRow, intCol, objValue)
            If IsCurrentCellInEditMode AndAlso CurrentCellAddress = New Point(intCol, intRow) Then RefreshEdit()
            InvalidateCell(intCol, intRow)
        End Sub

        ' A value for a bound cell takes the type of the item's property (Integer 0 into a Decimal).
        Private Function FncBoundType(ByVal intRow As Integer, ByVal intCol As Integer, ByVal objValue As Object) As Object
            Dim objItem As Object = MyBase.Rows(intRow).DataBoundItem
            If objValue Is Nothing OrElse objItem Is Nothing OrElse Columns(intCol).DataPropertyName = "" Then Return objValue
            Dim objProp As PropertyDescriptor = TypeDescriptor.GetProperties(objItem).Find(Columns(intCol).DataPropertyName, True)
            If objProp Is Nothing Then Return objValue
            Return Convert.ChangeType(objValue, If(Nullable.GetUnderlyingType(objProp.PropertyType), objProp.PropertyType), CultureInfo.CurrentCulture)
        End Function

        ' New unbound rows start with the template's values.
        Protected Overrides Sub OnRowsAdded(ByVal e As DataGridViewRowsAddedEventArgs)
            If DataSource Is Nothing AndAlso mobjTemplate IsNot Nothing Then
                For intRow As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
                    If Not MyBase.Rows(intRow).IsNewRow Then
                        For Each col As DataGridViewColumn In Columns
                            MyBase.Rows(intRow).Cells(col.Index).Value = FncCell(col.Index).Value
                        Next
                    End If
                Next
            End If
            MyBase.OnRowsAdded(e)
        End Sub

        '****** CurrentCellPosition / NOTE: set inside a cell event, the move waits until the event is over ******
        Public WriteOnly Property CurrentCellPosition As CellPosition
            Set(ByVal value As CellPosition)
                Dim intCol As Integer = value.CellIndex
                If value.CellName IsNot Nothing Then intCol = Columns(value.CellName).Index
                If mintEvent > 0 AndAlso IsHandleCreated Then
                    BeginInvoke(New Action(Of Integer, Integer)(AddressOf SubGoTo), value.RowIndex, intCol)
                Else
                    SubGoTo(value.RowIndex, intCol)
                End If
            End Set
        End Property

        Private Sub SubGoTo(ByVal intRow As Integer, ByVal intCol As Integer)
            If intRow < 0 OrElse intRow >= MyBase.Rows.Count OrElse CurrentCellAddress = New Point(intCol, intRow) Then Return
            FncMove(Function()
                        MyBase.CurrentCell = MyBase.Rows(intRow).Cells(intCol)
                        Return True
                    End Function)
        End Sub

        ' Moves by keys, clicks and CurrentCellPosition validate the cell left; the grid's own moves
        ' (rows removed, source changed) do not.
        Private Function FncMove(ByVal objMove As Func(Of Boolean)) As Boolean
            Dim blnOld As Boolean = mblnMove
            mblnMove = True
            Try
                Return objMove()
            Finally
                mblnMove = blnOld
            End Try
        End Function

        '****** events ******
        Private Sub SubRaise(ByVal blnEnter As Boolean, ByVal intRow As Integer, ByVal intCol As Integer)
            If intCol < 0 OrElse intRow < 0 OrElse intRow >= MyBase.Rows.Count Then Return
            Dim objArgs As New CellEventArgs(intRow, intCol, Columns(intCol).Name)
            mintEvent += 1
            Try
                If blnEnter Then RaiseEvent CellEnter(Me, objArgs) Else RaiseEvent CellValidated(Me, objArgs)
            Finally
                mintEvent -= 1
            End Try
        End Sub

        Protected Overrides Sub OnCellEnter(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellEnter(e)
            mptValidated = New Point(-1, -1)
            SubRaise(True, e.RowIndex, e.ColumnIndex)
        End Sub

        '****** FncParse / NOTE: edited text to the cell's value: numbers become Decimal (blank: Nothing), then
        '       the CellParsing handlers may change it ******
        Friend Function FncParse(ByVal intRow As Integer, ByVal intCol As Integer, ByVal objText As Object) As Object
            Dim objValue As Object = objText
            Dim objNum As NumericUpDownCell = TryCast(FncCell(intCol), NumericUpDownCell)
            If objNum IsNot Nothing Then objValue = objNum.FncParse(CStr(objText), MyBase.Rows(intRow).Cells(intCol).Value)
            Dim objArgs As New CellParsingEventArgs(intRow, intCol, Columns(intCol).Name, objValue)
            RaiseEvent CellParsing(Me, objArgs)
            Return FncBoundType(intRow, intCol, objArgs.Value)
        End Function

        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            If e.ColumnIndex >= 0 AndAlso TypeOf FncCell(e.ColumnIndex) Is CheckBoxCell Then
                Dim strValue As String = Convert.ToString(e.Value, CultureInfo.InvariantCulture)
                e.Value = String.Equals(strValue, "true", StringComparison.OrdinalIgnoreCase) OrElse (IsNumeric(strValue) AndAlso Val(strValue) <> 0)
                e.FormattingApplied = True
            End If
            If e.RowIndex Mod 2 = 1 AndAlso AlternatingRowsDefaultCellStyle.GradientColors IsNot Nothing Then
                e.CellStyle.BackColor = AlternatingRowsDefaultCellStyle.GradientColors(0)
            End If
            MyBase.OnCellFormatting(e)
        End Sub

        ' Keys pressed while a cell is edited reach the grid's PreviewKeyDown too.
        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            RemoveHandler e.Control.PreviewKeyDown, AddressOf SubEditPreviewKeyDown
            AddHandler e.Control.PreviewKeyDown, AddressOf SubEditPreviewKeyDown
            MyBase.OnEditingControlShowing(e)
        End Sub

        Private Sub SubEditPreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
            OnPreviewKeyDown(e)
        End Sub

        ' While a cell is edited, Mono's DataGridView keeps function and Shift keys from the form's
        ' KeyPreview; they go to the parent as from any other control.
        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            Dim enmKey As Keys = CType(m.WParam.ToInt32(), Keys) And Keys.KeyCode
            If IsCurrentCellInEditMode AndAlso Parent IsNot Nothing AndAlso {&H100, &H101, &H104, &H105}.Contains(m.Msg) AndAlso
               ((enmKey >= Keys.F1 AndAlso enmKey <= Keys.F24) OrElse enmKey = Keys.ShiftKey) Then
                Return CBool(GetType(Control).GetMethod("ProcessKeyPreview", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Parent, New Object() {m}))
            End If
            Return MyBase.ProcessKeyPreview(m)
        End Function

        '****** keys: a registered MoveToNextCell key ******
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If keyData = Keys.Escape AndAlso EditingControl IsNot Nothing AndAlso EditingControl.Focused Then MyBase.Focus()
            If ShortcutKeyManager.FncAction(keyData) Is SelectionActions.MoveToNextCell Then Return FncMoveToNextCell()
            Return FncMove(Function() MyBase.ProcessDialogKey(keyData))
        End Function

        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If ShortcutKeyManager.FncAction(e.KeyData) Is SelectionActions.MoveToNextCell Then Return FncMoveToNextCell()
            Return FncMove(Function() MyBase.ProcessDataGridViewKey(e))
        End Function

        '****** FncMoveToNextCell / NOTE: validate first (the handler may add a row), then go to the next
        '       TabStop cell by TabIndex, wrapping to the next row; on the last cell stay ******
        Private Function FncMoveToNextCell() As Boolean
            If MyBase.CurrentCell Is Nothing OrElse Not FncLeaveCell() Then Return True
            Dim intRow As Integer = CurrentCellAddress.Y
            Dim objNow As Cell = FncCell(CurrentCellAddress.X)
            Dim lstCol As List(Of Integer) = (From col As DataGridViewColumn In Columns
                                              Let objCell = FncCell(col.Index)
                                              Where col.Visible AndAlso objCell.TabStop AndAlso objCell.Selectable
                                              Order By objCell.TabIndex, col.Index
                                              Select col.Index).ToList()
            Dim intNext As Integer = lstCol.FindIndex(Function(i) FncCell(i).TabIndex > objNow.TabIndex OrElse (FncCell(i).TabIndex = objNow.TabIndex AndAlso i > objNow.CellIndex))
            If intNext < 0 AndAlso intRow + 1 < MyBase.Rows.Count AndAlso Not MyBase.Rows(intRow + 1).IsNewRow Then
                intRow += 1
                intNext = 0
            End If
            If intNext >= 0 AndAlso intNext < lstCol.Count Then SubGoTo(intRow, lstCol(intNext))
            Return True
        End Function

        '****** FncLeaveCell / NOTE: commit the edit and raise CellValidated while the cell is still current;
        '       once until a cell is entered again ******
        Private Function FncLeaveCell(Optional ByVal blnFocus As Boolean = True) As Boolean
            Dim ptNow As Point = CurrentCellAddress
            If ptNow.X < 0 OrElse ptNow.Y < 0 OrElse ptNow.Y >= MyBase.Rows.Count OrElse ptNow = mptValidated Then Return True
            If IsCurrentCellInEditMode AndAlso Not FncEndEdit(blnFocus) Then Return False
            mptValidated = ptNow
            SubRaise(False, ptNow.Y, ptNow.X)
            If ptNow.Y < MyBase.Rows.Count Then InvalidateRow(ptNow.Y)
            Return True
        End Function

        ' Mono moves the form's focus to another control when the editing box goes away while it has
        ' the focus (a stray Enter and Leave there), so the grid takes the focus first. When the grid
        ' is being left, the edit ends without taking the focus back.
        Private Function FncEndEdit(ByVal blnFocus As Boolean) As Boolean
            If Not blnFocus Then Return EndEdit(DataGridViewDataErrorContexts.LeaveControl)
            If EditingControl IsNot Nothing AndAlso EditingControl.Focused Then MyBase.Focus()
            Return EndEdit()
        End Function

        ' Every move passes here. A cell that is not Selectable cannot be clicked into.
        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            If throughMouseClick AndAlso columnIndex >= 0 AndAlso Not FncCell(columnIndex).Selectable Then Return False
            If (mblnMove OrElse throughMouseClick) AndAlso columnIndex >= 0 AndAlso rowIndex >= 0 AndAlso
               CurrentCellAddress <> New Point(columnIndex, rowIndex) AndAlso Not FncLeaveCell() Then Return False
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ' Mono's DataGridView binds again when its handle is made (its tab is first shown) and starts
        ' at the first cell; a cell made current before that stays current.
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            Dim ptNow As Point = CurrentCellAddress
            MyBase.OnHandleCreated(e)
            If ptNow.X >= 0 AndAlso ptNow.Y >= 0 AndAlso ptNow.Y < MyBase.Rows.Count AndAlso ptNow <> CurrentCellAddress Then MyBase.CurrentCell = MyBase.Rows(ptNow.Y).Cells(ptNow.X)
        End Sub

        ' Leaving the grid validates the current cell; coming back enters it again.
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            FncLeaveCell(False)
            mblnLeft = True
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If Not mblnLeft Then Return
            mblnLeft = False
            mptValidated = New Point(-1, -1)
            SubRaise(True, CurrentCellAddress.Y, CurrentCellAddress.X)
        End Sub
    End Class

    '****** GcTextCell / NOTE: the grid's text cell; its edited text is parsed by GcMultiRow.FncParse ******
    Friend Class GcTextCell
        Inherits DataGridViewTextBoxCell

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Return CType(DataGridView, GcMultiRow).FncParse(RowIndex, ColumnIndex, formattedValue)
        End Function

    End Class

    '****** RowCollection / NOTE: GcMultiRow.Rows ******
    Public Class RowCollection
        Private ReadOnly mobjGrid As DataGridView

        Friend Sub New(ByVal objGrid As DataGridView)
            mobjGrid = objGrid
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return New Row(index, mobjGrid.Rows(index).DataBoundItem)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mobjGrid.Rows.Count
            End Get
        End Property
    End Class

    '****** ShortcutKeyManager / NOTE: keys registered to an action ******
    Public Class ShortcutKeyManager
        Private ReadOnly mdicAction As New Dictionary(Of Keys, IAction)

        Public Sub Register(ByVal action As IAction, ByVal key As Keys)
            mdicAction(key) = action
        End Sub

        Friend Function FncAction(ByVal key As Keys) As IAction
            Dim objAction As IAction = Nothing
            mdicAction.TryGetValue(key, objAction)
            Return objAction
        End Function
    End Class

    Public Interface IAction
    End Interface

    Public NotInheritable Class SelectionActions
        Private Class MoveAction
            Implements IAction
        End Class

        Public Shared ReadOnly Property MoveToNextCell As IAction = New MoveAction
    End Class

    Public Structure CellPosition
        Public Sub New(ByVal rowIndex As Integer, ByVal cellIndex As Integer)
            Me.RowIndex = rowIndex
            Me.CellIndex = cellIndex
        End Sub

        Public Sub New(ByVal rowIndex As Integer, ByVal cellName As String)
            Me.RowIndex = rowIndex
            Me.CellName = cellName
        End Sub

        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellIndex As Integer
        Public ReadOnly Property CellName As String
    End Structure

    Public Class CellEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal intRow As Integer, ByVal intCol As Integer, ByVal strName As String)
            RowIndex = intRow
            CellIndex = intCol
            CellName = strName
        End Sub

        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property CellIndex As Integer
        Public ReadOnly Property CellName As String
    End Class

    Public Class CellParsingEventArgs
        Inherits CellEventArgs

        Friend Sub New(ByVal intRow As Integer, ByVal intCol As Integer, ByVal strName As String, ByVal objValue As Object)
            MyBase.New(intRow, intCol, strName)
            Value = objValue
        End Sub

        Public Property Value As Object
    End Class

    Public Enum EditMode
        EditOnKeystroke
    End Enum
End Namespace
