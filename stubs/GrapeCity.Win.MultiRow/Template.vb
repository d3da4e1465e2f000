'******************************************************
'Stand-in for GrapeCity MultiRow for Windows Forms (GrapeCity.Win.MultiRow): the template side.
'Templates, sections, cells and styles hold what the designer files set; GcMultiRow.vb turns
'them into the grid's columns. Only the members H1210NE's templates and form use.
'******************************************************
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace GrapeCity.Win.MultiRow

    '****** Template / NOTE: one row section and its column headers; derived by the designer ******
    Public Class Template
        Inherits Component

        Public ReadOnly Property Row As New Row
        Public ReadOnly Property ColumnHeaders As New List(Of ColumnHeaderSection)
        Public Property Width As Integer
        Public Property Height As Integer
    End Class

    Public Class Section
        Public ReadOnly Property Cells As New CellCollection
        Public Property Height As Integer
        Public Property Width As Integer
        Public Property Name As String
    End Class

    '****** Row / NOTE: the template's row, and a grid row (Index, DataBoundItem) at run time ******
    Public Class Row
        Inherits Section

        Public Sub New()
        End Sub

        Friend Sub New(ByVal intIndex As Integer, ByVal objItem As Object)
            Index = intIndex
            DataBoundItem = objItem
        End Sub

        Public ReadOnly Property Index As Integer
        Public ReadOnly Property DataBoundItem As Object
        Public Property Border As Border
    End Class

    Public Class ColumnHeaderSection
        Inherits Section
    End Class

    '****** CellCollection / NOTE: a cell's CellIndex is its position here ******
    Public Class CellCollection
        Inherits ObjectModel.Collection(Of Cell)

        Public Sub AddRange(ByVal cells As Cell())
            For Each objCell As Cell In cells
                Add(objCell)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Cell)
            item.mintCellIndex = index
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    '****** Cell / NOTE: a template cell, or a live view on one grid cell (grid, row, column) ******
    Public Class Cell
        Friend mintCellIndex As Integer
        Private mobjValue As Object
        Private ReadOnly mobjGrid As GcMultiRow
        Private ReadOnly mintRow As Integer

        Public Sub New()
        End Sub

        Friend Sub New(ByVal objGrid As GcMultiRow, ByVal intRow As Integer, ByVal intCol As Integer)
            mobjGrid = objGrid
            mintRow = intRow
            mintCellIndex = intCol
            Name = objGrid.Columns(intCol).Name
        End Sub

        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property Style As CellStyle
        Public Property TabIndex As Integer
        Public Property TabStop As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Selectable As Boolean = True
        Public Property DataField As String

        Public ReadOnly Property CellIndex As Integer
            Get
                Return mintCellIndex
            End Get
        End Property

        ' The value as stored, never DBNull or "" (those read as Nothing).
        Public Property Value As Object
            Get
                If mobjGrid Is Nothing Then Return mobjValue
                Return mobjGrid.FncValue(mintRow, mintCellIndex)
            End Get
            Set(ByVal value As Object)
                If mobjGrid Is Nothing Then mobjValue = value Else mobjGrid.SubValue(mintRow, mintCellIndex, value)
            End Set
        End Property
    End Class

    Public Class ColumnHeaderCell
        Inherits Cell
        Public Property FlatStyle As FlatStyle
        Public Property SelectionMode As MultiRowSelectionMode
    End Class

    Public Class LabelCell
        Inherits Cell
    End Class

    Public Class CheckBoxCell
        Inherits Cell
        Public Property FalseValue As Object
        Public Property TrueValue As Object
        Public Property Text As String
    End Class

    Public Class NumericUpDownCell
        Inherits Cell
        Public Property InterceptArrowKeys As Boolean = True
        Public Property ShowSpinButton As CellButtonVisibility
        Public Property ShowSpinButtonInEditState As Boolean
        Public Property ThousandsSeparator As Boolean
        Public Property DecimalPlaces As Integer
        Public Property Maximum As Decimal = Decimal.MaxValue
        Public Property Minimum As Decimal = Decimal.MinValue
        Public Property Increment As Decimal = 1D
        Public Property HighlightText As Boolean

        '****** FncParse / NOTE: typed text to a Decimal in range; blank is Nothing, bad text keeps objOld ******
        Friend Function FncParse(ByVal strText As String, ByVal objOld As Object) As Object
            Dim decValue As Decimal
            If Trim(strText) = "" Then Return Nothing
            If Not Decimal.TryParse(strText, NumberStyles.Number, CultureInfo.CurrentCulture, decValue) Then Return objOld
            decValue = Math.Round(decValue, DecimalPlaces, MidpointRounding.AwayFromZero)
            Return Math.Min(Maximum, Math.Max(Minimum, decValue))
        End Function
    End Class

    Public Class CellStyle
        Public Property BackColor As Color
        Public Property Border As Border
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property DisabledForeColor As Color
        Public Property ImageAlign As MultiRowContentAlignment
        Public Property TextAlign As MultiRowContentAlignment
        Public Property TextAngle As Single
        Public Property TextEffect As TextEffect
        Public Property TextImageRelation As MultiRowTextImageRelation
        Public Property TextIndent As Integer
        Public Property WordWrap As MultiRowTriState
        Public Property ImeMode As ImeMode
        Public Property ImeSentenceMode As ImeSentenceMode
        Public Property Format As String
        Public Property GradientColors As Color()
        Public Property GradientDirection As GradientDirection
        Public Property GradientStyle As GradientStyle
    End Class

    Public Class Border
        Public Property Outline As Line
        Public Property Top As Line
        Public Property Bottom As Line
        Public Property Left As Line
        Public Property Right As Line
    End Class

    Public Class Line
        Public Sub New(ByVal style As LineStyle, ByVal color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
        Public ReadOnly Property Style As LineStyle
        Public ReadOnly Property Color As Color
    End Class

    Public Enum LineStyle
        Thin
    End Enum
    Public Enum MultiRowContentAlignment
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum
    Public Enum MultiRowTextImageRelation
        ImageBeforeText
    End Enum
    Public Enum TextEffect
        Flat
        Outline
    End Enum
    Public Enum MultiRowTriState
        [False]
        [True]
    End Enum
    Public Enum MultiRowSelectionMode
        None
        Immediate
        Free
    End Enum
    Public Enum ImeSentenceMode
        NoControl
        NoConversion
        Disabled
    End Enum
    Public Enum CellButtonVisibility
        ShowForCurrentCell
        Focused
    End Enum
    Public Enum GradientStyle
        Vertical
    End Enum
    Public Enum GradientDirection
        Center
    End Enum
End Namespace
