<Global.System.ComponentModel.ToolboxItem(True)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Template売価SUB
    Inherits GrapeCity.Win.MultiRow.Template

    'コンポーネント デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    ' コンポーネント デザイナーを使用して変更できます。  
    ' コード エディターを使って変更しないでください。
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border13 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border14 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border15 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border16 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border17 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border18 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border19 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border20 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ChUkins = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ChUkin = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.Line = New GrapeCity.Win.MultiRow.LabelCell()
        Me.BkKubn = New GrapeCity.Win.MultiRow.LabelCell()
        Me.KubnName = New GrapeCity.Win.MultiRow.LabelCell()
        Me.Ukins = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.Ukin = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.Ritu = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.Line)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.BkKubn)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.KubnName)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.Ukins)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.Ukin)
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.Ritu)
        Me.Row.Height = 20
        CType(Me.Row, GrapeCity.Win.MultiRow.Section).Width = 496
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell2)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell3)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell4)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ChUkins)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ChUkin)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Cells.Add(Me.ColumnHeaderCell5)
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Height = 25
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        CType(Me.ColumnHeaderSection1, GrapeCity.Win.MultiRow.Section).Width = 620
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(59, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Immediate
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(92, 25)
        CellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle1.Border = Border13
        CellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.ForeColor = System.Drawing.Color.White
        CellStyle1.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1.TextAngle = 0!
        CellStyle1.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle1.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle1.TextIndent = 0
        CellStyle1.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnHeaderCell2.Style = CellStyle1
        Me.ColumnHeaderCell2.TabIndex = 0
        Me.ColumnHeaderCell2.Value = "売価区分"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(151, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Immediate
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(245, 25)
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle2.Border = Border14
        CellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.ForeColor = System.Drawing.Color.White
        CellStyle2.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAngle = 0!
        CellStyle2.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle2.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle2.TextIndent = 0
        CellStyle2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnHeaderCell3.Style = CellStyle2
        Me.ColumnHeaderCell3.TabIndex = 1
        Me.ColumnHeaderCell3.Value = "名称"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(396, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Immediate
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(100, 25)
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle3.Border = Border15
        CellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.ForeColor = System.Drawing.Color.White
        CellStyle3.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAngle = 0!
        CellStyle3.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle3.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle3.TextIndent = 0
        CellStyle3.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnHeaderCell4.Style = CellStyle3
        Me.ColumnHeaderCell4.TabIndex = 2
        Me.ColumnHeaderCell4.Value = "掛率"
        '
        'ChUkins
        '
        Me.ChUkins.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChUkins.Location = New System.Drawing.Point(396, 0)
        Me.ChUkins.Name = "ChUkins"
        Me.ChUkins.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Immediate
        Me.ChUkins.Size = New System.Drawing.Size(0, 25)
        CellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle4.Border = Border16
        CellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.ForeColor = System.Drawing.Color.White
        CellStyle4.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle4.TextAngle = 0!
        CellStyle4.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle4.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle4.TextIndent = 0
        CellStyle4.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ChUkins.Style = CellStyle4
        Me.ChUkins.TabIndex = 3
        Me.ChUkins.Value = "  売単価 (税込)"
        Me.ChUkins.Visible = False
        '
        'ChUkin
        '
        Me.ChUkin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChUkin.Location = New System.Drawing.Point(506, 0)
        Me.ChUkin.Name = "ChUkin"
        Me.ChUkin.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Immediate
        Me.ChUkin.Size = New System.Drawing.Size(0, 25)
        CellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle5.Border = Border17
        CellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.ForeColor = System.Drawing.Color.White
        CellStyle5.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle5.TextAngle = 0!
        CellStyle5.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle5.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle5.TextIndent = 0
        CellStyle5.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ChUkin.Style = CellStyle5
        Me.ChUkin.TabIndex = 4
        Me.ChUkin.Value = "  売単価 (税抜)"
        Me.ChUkin.Visible = False
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(0, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.Immediate
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(59, 25)
        CellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle6.Border = Border18
        CellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.ForeColor = System.Drawing.Color.White
        CellStyle6.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.TextAngle = 0!
        CellStyle6.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle6.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle6.TextIndent = 0
        CellStyle6.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.False
        Me.ColumnHeaderCell5.Style = CellStyle6
        Me.ColumnHeaderCell5.TabIndex = 5
        Me.ColumnHeaderCell5.Value = "行"
        '
        'Line
        '
        Me.Line.DataField = "Line"
        Me.Line.Location = New System.Drawing.Point(0, 0)
        Me.Line.Name = "Line"
        Me.Line.Selectable = False
        Me.Line.Size = New System.Drawing.Size(59, 20)
        CellStyle7.BackColor = System.Drawing.SystemColors.Window
        Border19.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border19.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border19.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border19.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle7.Border = Border19
        CellStyle7.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle7.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle7.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle7.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle7.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle7.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.Line.Style = CellStyle7
        Me.Line.TabIndex = 0
        Me.Line.TabStop = False
        '
        'BkKubn
        '
        Me.BkKubn.DataField = "BkKubn"
        Me.BkKubn.Location = New System.Drawing.Point(59, 0)
        Me.BkKubn.Name = "BkKubn"
        Me.BkKubn.Selectable = False
        Me.BkKubn.Size = New System.Drawing.Size(92, 20)
        CellStyle8.BackColor = System.Drawing.SystemColors.Window
        Border20.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border20.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border20.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border20.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle8.Border = Border20
        CellStyle8.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle8.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle8.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle8.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle8.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle8.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.BkKubn.Style = CellStyle8
        Me.BkKubn.TabIndex = 1
        Me.BkKubn.TabStop = False
        '
        'KubnName
        '
        Me.KubnName.DataField = "KubnName"
        Me.KubnName.Location = New System.Drawing.Point(151, 0)
        Me.KubnName.Name = "KubnName"
        Me.KubnName.Selectable = False
        Me.KubnName.Size = New System.Drawing.Size(245, 20)
        CellStyle9.BackColor = System.Drawing.SystemColors.Window
        Border1.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border1.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border1.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border1.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle9.Border = Border1
        CellStyle9.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle9.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle9.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle9.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        CellStyle9.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle9.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.True
        Me.KubnName.Style = CellStyle9
        Me.KubnName.TabIndex = 2
        Me.KubnName.TabStop = False
        '
        'Ukins
        '
        Me.Ukins.DataField = "Ukins"
        Me.Ukins.HighlightText = True
        Me.Ukins.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ukins.InterceptArrowKeys = False
        Me.Ukins.Location = New System.Drawing.Point(396, 0)
        Me.Ukins.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Ukins.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.Ukins.Name = "Ukins"
        Me.Ukins.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.Focused
        Me.Ukins.ShowSpinButtonInEditState = False
        Me.Ukins.Size = New System.Drawing.Size(0, 20)
        CellStyle10.BackColor = System.Drawing.SystemColors.Window
        Border2.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border2.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border2.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border2.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle10.Border = Border2
        CellStyle10.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle10.Format = "#,##0"
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle10.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle10.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        Me.Ukins.Style = CellStyle10
        Me.Ukins.TabIndex = 3
        Me.Ukins.ThousandsSeparator = True
        Me.Ukins.Value = CType(0.0R, Object)
        Me.Ukins.Visible = False
        '
        'Ukin
        '
        Me.Ukin.DataField = "Ukin"
        Me.Ukin.HighlightText = True
        Me.Ukin.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ukin.InterceptArrowKeys = False
        Me.Ukin.Location = New System.Drawing.Point(506, 0)
        Me.Ukin.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Ukin.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.Ukin.Name = "Ukin"
        Me.Ukin.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.Focused
        Me.Ukin.ShowSpinButtonInEditState = False
        Me.Ukin.Size = New System.Drawing.Size(0, 20)
        CellStyle11.BackColor = System.Drawing.SystemColors.Window
        Border3.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border3.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border3.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border3.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle11.Border = Border3
        CellStyle11.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle11.Format = "#,##0"
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle11.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle11.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        Me.Ukin.Style = CellStyle11
        Me.Ukin.TabIndex = 4
        Me.Ukin.ThousandsSeparator = True
        Me.Ukin.Value = CType(0.0R, Object)
        Me.Ukin.Visible = False
        '
        'Ritu
        '
        Me.Ritu.DataField = "Ritu"
        Me.Ritu.DecimalPlaces = 2
        Me.Ritu.HighlightText = True
        Me.Ritu.Increment = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ritu.InterceptArrowKeys = False
        Me.Ritu.Location = New System.Drawing.Point(396, 0)
        Me.Ritu.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Ritu.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Ritu.Name = "Ritu"
        Me.Ritu.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.Focused
        Me.Ritu.ShowSpinButtonInEditState = False
        Me.Ritu.Size = New System.Drawing.Size(100, 20)
        CellStyle12.BackColor = System.Drawing.SystemColors.Window
        Border4.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border4.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border4.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border4.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle12.Border = Border4
        CellStyle12.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle12.Format = "#0.00"
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle12.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoConversion
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Outline
        Me.Ritu.Style = CellStyle12
        Me.Ritu.TabIndex = 5
        Me.Ritu.ThousandsSeparator = True
        Me.Ritu.Value = CType(0.0R, Object)
        '
        'Template売価SUB
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Height = 45
        Me.Width = 496

    End Sub
    Private ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ChUkins As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ChUkin As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents Line As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents BkKubn As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents KubnName As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents Ukins As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents Ukin As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents Ritu As GrapeCity.Win.MultiRow.NumericUpDownCell

End Class
