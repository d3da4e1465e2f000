<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class Template売価
    Inherits GrapeCity.Win.MultiRow.Template

    'Template は、コンポーネント デザイナによって必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Template デザイナによって必要です。
    'Template デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ：次のプロシージャは GrapeCity の Template デザイナで必要です。
    'テンプレート デザイナを使用して修正できます。  
    'コード エディタを使用して修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border10 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border11 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border4 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border5 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border6 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border7 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border8 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border9 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border14 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border13 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border12 As New GrapeCity.Win.MultiRow.Border
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle
        Dim Border15 As New GrapeCity.Win.MultiRow.Border
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ChUkins = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ChUkin = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.Line = New GrapeCity.Win.MultiRow.LabelCell()
        Me.KubnName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.Ritu = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.Ukins = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.Ukin = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.BkKubn = New GrapeCity.Win.MultiRow.LabelCell()
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        Me.Row.Border = Border1
        Me.Row.Cells.AddRange(New GrapeCity.Win.MultiRow.Cell() {Me.Line, Me.BkKubn, Me.KubnName, Me.Ukins, Me.Ukin, Me.Ritu})
        Me.Row.Height = 20
        Me.Row.Width = 716
        Me.ColumnHeaderSection1.Cells.AddRange(New GrapeCity.Win.MultiRow.Cell() {Me.ColumnHeaderCell1, Me.ColumnHeaderCell2, Me.ColumnHeaderCell3, Me.ColumnHeaderCell4, Me.ChUkins, Me.ChUkin})
        Me.ColumnHeaderSection1.Height = 25
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        Me.ColumnHeaderSection1.Width = 716
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Free
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(59, 25)
        CellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle1.Border = Border10
        CellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.ForeColor = System.Drawing.Color.White
        CellStyle1.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1.TextAngle = 0.0!
        CellStyle1.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle1.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle1.TextIndent = 0
        CellStyle1.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ColumnHeaderCell1.Style = CellStyle1
        Me.ColumnHeaderCell1.TabIndex = 0
        Me.ColumnHeaderCell1.Value = "行"
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(59, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Free
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(92, 25)
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle2.Border = Border11
        CellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.ForeColor = System.Drawing.Color.White
        CellStyle2.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAngle = 0.0!
        CellStyle2.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle2.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle2.TextIndent = 0
        CellStyle2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ColumnHeaderCell2.Style = CellStyle2
        Me.ColumnHeaderCell2.TabIndex = 0
        Me.ColumnHeaderCell2.Value = "売価区分"
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(151, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Free
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(245, 25)
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle3.Border = Border4
        CellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.ForeColor = System.Drawing.Color.White
        CellStyle3.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAngle = 0.0!
        CellStyle3.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle3.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle3.TextIndent = 0
        CellStyle3.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ColumnHeaderCell3.Style = CellStyle3
        Me.ColumnHeaderCell3.TabIndex = 0
        Me.ColumnHeaderCell3.Value = "名称"
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(616, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Free
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(100, 25)
        CellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle5.Border = Border5
        CellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.ForeColor = System.Drawing.Color.White
        CellStyle5.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle5.TextAngle = 0.0!
        CellStyle5.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle5.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle5.TextIndent = 0
        CellStyle5.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ColumnHeaderCell4.Style = CellStyle5
        Me.ColumnHeaderCell4.TabIndex = 0
        Me.ColumnHeaderCell4.Value = "掛率"
        Me.ChUkins.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChUkins.Location = New System.Drawing.Point(396, 0)
        Me.ChUkins.Name = "ChUkins"
        Me.ChUkins.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Free
        Me.ChUkins.Size = New System.Drawing.Size(110, 25)
        CellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle4.Border = Border6
        CellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.ForeColor = System.Drawing.Color.White
        CellStyle4.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle4.TextAngle = 0.0!
        CellStyle4.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle4.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle4.TextIndent = 0
        CellStyle4.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ChUkins.Style = CellStyle4
        Me.ChUkins.TabIndex = 0
        Me.ChUkins.Value = "  売単価 (税込)"
        Me.ChUkin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChUkin.Location = New System.Drawing.Point(506, 0)
        Me.ChUkin.Name = "ChUkin"
        Me.ChUkin.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Free
        Me.ChUkin.Size = New System.Drawing.Size(110, 25)
        CellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle6.Border = Border7
        CellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.ForeColor = System.Drawing.Color.White
        CellStyle6.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.TextAngle = 0.0!
        CellStyle6.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle6.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle6.TextIndent = 0
        CellStyle6.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.ChUkin.Style = CellStyle6
        Me.ChUkin.TabIndex = 0
        Me.ChUkin.Value = "  売単価 (税抜)"
        Me.Line.DataField = "Line"
        Me.Line.Location = New System.Drawing.Point(0, 0)
        Me.Line.Name = "Line"
        Me.Line.Selectable = False
        Me.Line.Size = New System.Drawing.Size(59, 20)
        CellStyle7.BackColor = System.Drawing.SystemColors.Window
        Border8.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border8.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border8.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border8.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle7.Border = Border8
        CellStyle7.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle7.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle7.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disabled
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle7.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle7.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle7.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.Line.Style = CellStyle7
        Me.Line.TabIndex = 0
        Me.Line.TabStop = False
        Me.KubnName.DataField = "KubnName"
        Me.KubnName.Location = New System.Drawing.Point(151, 0)
        Me.KubnName.Name = "KubnName"
        Me.KubnName.Selectable = False
        Me.KubnName.Size = New System.Drawing.Size(245, 20)
        CellStyle8.BackColor = System.Drawing.SystemColors.Window
        Border9.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border9.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border9.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border9.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle8.Border = Border9
        CellStyle8.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle8.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle8.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disabled
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle8.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle8.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle8.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.KubnName.Style = CellStyle8
        Me.KubnName.TabIndex = 5
        Me.KubnName.TabStop = False
        Me.Ritu.DataField = "Ritu"
        Me.Ritu.DecimalPlaces = 2
        Me.Ritu.HighlightText = True
        Me.Ritu.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ritu.InterceptArrowKeys = False
        Me.Ritu.Location = New System.Drawing.Point(616, 0)
        Me.Ritu.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Ritu.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ritu.Name = "Ritu"
        Me.Ritu.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.ShowForCurrentCell
        Me.Ritu.ShowSpinButtonInEditState = False
        Me.Ritu.Size = New System.Drawing.Size(100, 20)
        CellStyle11.BackColor = System.Drawing.SystemColors.Window
        Border14.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border14.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border14.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border14.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle11.Border = Border14
        CellStyle11.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle11.Format = "#0.00"
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle11.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disabled
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle11.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        Me.Ritu.Style = CellStyle11
        Me.Ritu.TabIndex = 3
        Me.Ritu.ThousandsSeparator = True
        Me.Ritu.Value = 0.0R
        Me.Ukins.DataField = "Ukins"
        Me.Ukins.HighlightText = True
        Me.Ukins.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ukins.InterceptArrowKeys = False
        Me.Ukins.Location = New System.Drawing.Point(396, 0)
        Me.Ukins.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Ukins.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.Ukins.Name = "Ukins"
        Me.Ukins.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.ShowForCurrentCell
        Me.Ukins.ShowSpinButtonInEditState = False
        Me.Ukins.Size = New System.Drawing.Size(110, 20)
        CellStyle9.BackColor = System.Drawing.SystemColors.Window
        Border13.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border13.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border13.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border13.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle9.Border = Border13
        CellStyle9.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle9.Format = "#,##0"
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle9.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disabled
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle9.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        Me.Ukins.Style = CellStyle9
        Me.Ukins.TabIndex = 1
        Me.Ukins.ThousandsSeparator = True
        Me.Ukins.Value = 0.0R
        Me.Ukin.DataField = "Ukin"
        Me.Ukin.HighlightText = True
        Me.Ukin.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ukin.InterceptArrowKeys = False
        Me.Ukin.Location = New System.Drawing.Point(506, 0)
        Me.Ukin.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Ukin.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.Ukin.Name = "Ukin"
        Me.Ukin.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.ShowForCurrentCell
        Me.Ukin.ShowSpinButtonInEditState = False
        Me.Ukin.Size = New System.Drawing.Size(110, 20)
        CellStyle10.BackColor = System.Drawing.SystemColors.Window
        Border12.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border12.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border12.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border12.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle10.Border = Border12
        CellStyle10.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle10.Format = "#,##0"
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle10.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disabled
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle10.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        Me.Ukin.Style = CellStyle10
        Me.Ukin.TabIndex = 2
        Me.Ukin.ThousandsSeparator = True
        Me.Ukin.Value = 0.0R
        Me.BkKubn.DataField = "BkKubn"
        Me.BkKubn.Location = New System.Drawing.Point(59, 0)
        Me.BkKubn.Name = "BkKubn"
        Me.BkKubn.Selectable = False
        Me.BkKubn.Size = New System.Drawing.Size(92, 20)
        CellStyle12.BackColor = System.Drawing.SystemColors.Window
        Border15.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border15.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border15.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border15.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle12.Border = Border15
        CellStyle12.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle12.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle12.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.Disabled
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle12.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle12.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.BkKubn.Style = CellStyle12
        Me.BkKubn.TabIndex = 7
        Me.BkKubn.TabStop = False
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 45
        Me.Width = 716

    End Sub

    Friend WithEvents Line As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents KubnName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents Ritu As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents Ukins As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents Ukin As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ChUkins As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ChUkin As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents BkKubn As GrapeCity.Win.MultiRow.LabelCell
End Class
