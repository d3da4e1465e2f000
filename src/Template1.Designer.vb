<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.ComponentModel.ToolboxItem(True)> _
Partial Public Class Template1
    Inherits GrapeCity.Win.MultiRow.Template

#Region "Windows フォーム デザイナーで必要です。"
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Border1 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle1 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border2 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle2 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border3 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle3 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border4 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle4 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border5 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle5 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border6 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle6 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border7 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle7 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border8 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle8 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border9 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle9 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border10 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle10 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border11 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle11 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border12 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle12 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border13 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle13 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border14 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Dim CellStyle14 As GrapeCity.Win.MultiRow.CellStyle = New GrapeCity.Win.MultiRow.CellStyle()
        Dim Border15 As GrapeCity.Win.MultiRow.Border = New GrapeCity.Win.MultiRow.Border()
        Me.ColumnHeaderSection1 = New GrapeCity.Win.MultiRow.ColumnHeaderSection()
        Me.ColumnHeaderCell1 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell2 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell3 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell4 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell5 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell6 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.ColumnHeaderCell7 = New GrapeCity.Win.MultiRow.ColumnHeaderCell()
        Me.行 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.商品コード = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.商品名称 = New GrapeCity.Win.MultiRow.LabelCell()
        Me.数量 = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.原単価 = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.売単価 = New GrapeCity.Win.MultiRow.NumericUpDownCell()
        Me.削除 = New GrapeCity.Win.MultiRow.CheckBoxCell()
        '
        'Row
        '
        Border1.Outline = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.Black)
        Me.Row.Border = Border1
        Me.Row.Cells.Add(Me.行)
        Me.Row.Cells.Add(Me.商品コード)
        Me.Row.Cells.Add(Me.商品名称)
        Me.Row.Cells.Add(Me.数量)
        Me.Row.Cells.Add(Me.原単価)
        Me.Row.Cells.Add(Me.売単価)
        Me.Row.Cells.Add(Me.削除)
        Me.Row.Height = 20
        '
        'ColumnHeaderSection1
        '
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell1)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell2)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell3)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell4)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell5)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell6)
        Me.ColumnHeaderSection1.Cells.Add(Me.ColumnHeaderCell7)
        Me.ColumnHeaderSection1.Height = 25
        Me.ColumnHeaderSection1.Name = "ColumnHeaderSection1"
        '
        'ColumnHeaderCell1
        '
        Me.ColumnHeaderCell1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell1.Location = New System.Drawing.Point(0, 0)
        Me.ColumnHeaderCell1.Name = "ColumnHeaderCell1"
        Me.ColumnHeaderCell1.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell1.Size = New System.Drawing.Size(59, 25)
        CellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle1.Border = Border2
        CellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle1.ForeColor = System.Drawing.Color.White
        CellStyle1.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle1.TextAngle = 0.0!
        CellStyle1.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle1.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle1.TextIndent = 0
        CellStyle1.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeaderCell1.Style = CellStyle1
        Me.ColumnHeaderCell1.TabIndex = 0
        Me.ColumnHeaderCell1.Value = "行"
        '
        'ColumnHeaderCell2
        '
        Me.ColumnHeaderCell2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell2.Location = New System.Drawing.Point(59, 0)
        Me.ColumnHeaderCell2.Name = "ColumnHeaderCell2"
        Me.ColumnHeaderCell2.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell2.Size = New System.Drawing.Size(116, 25)
        CellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle2.Border = Border3
        CellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle2.ForeColor = System.Drawing.Color.White
        CellStyle2.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle2.TextAngle = 0.0!
        CellStyle2.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle2.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle2.TextIndent = 0
        CellStyle2.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeaderCell2.Style = CellStyle2
        Me.ColumnHeaderCell2.TabIndex = 0
        Me.ColumnHeaderCell2.Value = "ｾｯﾄ商品ｺｰﾄﾞ"
        '
        'ColumnHeaderCell3
        '
        Me.ColumnHeaderCell3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell3.Location = New System.Drawing.Point(175, 0)
        Me.ColumnHeaderCell3.Name = "ColumnHeaderCell3"
        Me.ColumnHeaderCell3.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell3.Size = New System.Drawing.Size(331, 25)
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle3.Border = Border4
        CellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle3.ForeColor = System.Drawing.Color.White
        CellStyle3.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle3.TextAngle = 0.0!
        CellStyle3.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle3.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle3.TextIndent = 0
        CellStyle3.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeaderCell3.Style = CellStyle3
        Me.ColumnHeaderCell3.TabIndex = 0
        Me.ColumnHeaderCell3.Value = "商品名称"
        '
        'ColumnHeaderCell4
        '
        Me.ColumnHeaderCell4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell4.Location = New System.Drawing.Point(506, 0)
        Me.ColumnHeaderCell4.Name = "ColumnHeaderCell4"
        Me.ColumnHeaderCell4.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell4.Size = New System.Drawing.Size(100, 25)
        CellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle4.Border = Border5
        CellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle4.ForeColor = System.Drawing.Color.White
        CellStyle4.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle4.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle4.TextAngle = 0.0!
        CellStyle4.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle4.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle4.TextIndent = 0
        CellStyle4.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeaderCell4.Style = CellStyle4
        Me.ColumnHeaderCell4.TabIndex = 0
        Me.ColumnHeaderCell4.Value = "数量"
        '
        'ColumnHeaderCell5
        '
        Me.ColumnHeaderCell5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell5.Location = New System.Drawing.Point(606, 0)
        Me.ColumnHeaderCell5.Name = "ColumnHeaderCell5"
        Me.ColumnHeaderCell5.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell5.Size = New System.Drawing.Size(136, 25)
        CellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle5.Border = Border6
        CellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle5.ForeColor = System.Drawing.Color.White
        CellStyle5.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle5.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle5.TextAngle = 0.0!
        CellStyle5.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle5.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle5.TextIndent = 0
        CellStyle5.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeaderCell5.Style = CellStyle5
        Me.ColumnHeaderCell5.TabIndex = 0
        Me.ColumnHeaderCell5.Value = "  原単価 (税込)"
        '
        'ColumnHeaderCell6
        '
        Me.ColumnHeaderCell6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell6.Location = New System.Drawing.Point(742, 0)
        Me.ColumnHeaderCell6.Name = "ColumnHeaderCell6"
        Me.ColumnHeaderCell6.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell6.Size = New System.Drawing.Size(137, 25)
        CellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle6.Border = Border7
        CellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle6.ForeColor = System.Drawing.Color.White
        CellStyle6.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle6.TextAngle = 0.0!
        CellStyle6.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle6.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle6.TextIndent = 0
        CellStyle6.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeaderCell6.Style = CellStyle6
        Me.ColumnHeaderCell6.TabIndex = 0
        Me.ColumnHeaderCell6.Value = "  売単価 (税込)"
        '
        'ColumnHeaderCell7
        '
        Me.ColumnHeaderCell7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColumnHeaderCell7.Location = New System.Drawing.Point(879, 0)
        Me.ColumnHeaderCell7.Name = "ColumnHeaderCell7"
        Me.ColumnHeaderCell7.SelectionMode = GrapeCity.Win.MultiRow.MultiRowSelectionMode.None
        Me.ColumnHeaderCell7.Size = New System.Drawing.Size(89, 25)
        CellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        CellStyle7.Border = Border8
        CellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle7.ForeColor = System.Drawing.Color.White
        CellStyle7.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle7.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle7.TextAngle = 0.0!
        CellStyle7.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle7.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle7.TextIndent = 0
        CellStyle7.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[False]
        Me.ColumnHeaderCell7.Style = CellStyle7
        Me.ColumnHeaderCell7.TabIndex = 0
        Me.ColumnHeaderCell7.Value = "削除"
        '
        '行
        '
        Me.行.Enabled = False
        Me.行.Location = New System.Drawing.Point(0, 0)
        Me.行.Name = "行"
        Me.行.Size = New System.Drawing.Size(59, 20)
        CellStyle8.BackColor = System.Drawing.SystemColors.Window
        Border9.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border9.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border9.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border9.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle8.Border = Border9
        CellStyle8.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle8.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle8.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle8.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle8.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle8.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle8.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.行.Style = CellStyle8
        Me.行.TabIndex = 0
        Me.行.TabStop = False
        '
        '商品コード
        '
        Me.商品コード.InterceptArrowKeys = False
        Me.商品コード.Location = New System.Drawing.Point(59, 0)
        Me.商品コード.Name = "商品コード"
        Me.商品コード.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.ShowForCurrentCell
        Me.商品コード.ShowSpinButtonInEditState = False
        Me.商品コード.Size = New System.Drawing.Size(116, 20)
        CellStyle9.BackColor = System.Drawing.SystemColors.Window
        Border10.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border10.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border10.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border10.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle9.Border = Border10
        CellStyle9.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle9.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle9.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle9.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        Me.商品コード.Style = CellStyle9
        Me.商品コード.TabIndex = 1
        Me.商品コード.Value = CType(0.0R, Double)
        '
        '商品名称
        '
        Me.商品名称.Enabled = False
        Me.商品名称.Location = New System.Drawing.Point(175, 0)
        Me.商品名称.Name = "商品名称"
        Me.商品名称.Size = New System.Drawing.Size(331, 20)
        CellStyle10.BackColor = System.Drawing.SystemColors.Window
        Border11.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border11.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border11.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border11.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle10.Border = Border11
        CellStyle10.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle10.ImageAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle10.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle10.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleLeft
        CellStyle10.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle10.TextImageRelation = GrapeCity.Win.MultiRow.MultiRowTextImageRelation.ImageBeforeText
        CellStyle10.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.商品名称.Style = CellStyle10
        Me.商品名称.TabIndex = 2
        Me.商品名称.TabStop = False
        '
        '数量
        '
        Me.数量.InterceptArrowKeys = False
        Me.数量.Location = New System.Drawing.Point(506, 0)
        Me.数量.Name = "数量"
        Me.数量.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.ShowForCurrentCell
        Me.数量.ShowSpinButtonInEditState = False
        Me.数量.Size = New System.Drawing.Size(100, 20)
        CellStyle11.BackColor = System.Drawing.SystemColors.Window
        Border12.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border12.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border12.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border12.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle11.Border = Border12
        CellStyle11.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle11.Format = "#,##0"
        CellStyle11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle11.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle11.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle11.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        Me.数量.Style = CellStyle11
        Me.数量.TabIndex = 3
        Me.数量.ThousandsSeparator = True
        Me.数量.Value = CType(0.0R, Double)
        '
        '原単価
        '
        Me.原単価.DecimalPlaces = 2
        Me.原単価.InterceptArrowKeys = False
        Me.原単価.Location = New System.Drawing.Point(606, 0)
        Me.原単価.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.原単価.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.原単価.Name = "原単価"
        Me.原単価.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.ShowForCurrentCell
        Me.原単価.ShowSpinButtonInEditState = False
        Me.原単価.Size = New System.Drawing.Size(136, 20)
        CellStyle12.BackColor = System.Drawing.SystemColors.Window
        Border13.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border13.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border13.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border13.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle12.Border = Border13
        CellStyle12.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle12.Format = "#,##0.00"
        CellStyle12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle12.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle12.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle12.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        Me.原単価.Style = CellStyle12
        Me.原単価.TabIndex = 4
        Me.原単価.ThousandsSeparator = True
        Me.原単価.Value = CType(0.0R, Double)
        '
        '売単価
        '
        Me.売単価.InterceptArrowKeys = False
        Me.売単価.Location = New System.Drawing.Point(742, 0)
        Me.売単価.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.売単価.Minimum = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.売単価.Name = "売単価"
        Me.売単価.ShowSpinButton = GrapeCity.Win.MultiRow.CellButtonVisibility.ShowForCurrentCell
        Me.売単価.ShowSpinButtonInEditState = False
        Me.売単価.Size = New System.Drawing.Size(137, 20)
        CellStyle13.BackColor = System.Drawing.SystemColors.Window
        Border14.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border14.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border14.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border14.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle13.Border = Border14
        CellStyle13.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle13.Format = "#,##0"
        CellStyle13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle13.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle13.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleRight
        CellStyle13.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        Me.売単価.Style = CellStyle13
        Me.売単価.TabIndex = 5
        Me.売単価.ThousandsSeparator = True
        Me.売単価.Value = CType(0.0R, Double)
        '
        '削除
        '
        Me.削除.FalseValue = "False"
        Me.削除.Location = New System.Drawing.Point(879, 0)
        Me.削除.Name = "削除"
        Me.削除.Size = New System.Drawing.Size(89, 20)
        CellStyle14.BackColor = System.Drawing.SystemColors.Window
        Border15.Bottom = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border15.Left = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border15.Right = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        Border15.Top = New GrapeCity.Win.MultiRow.Line(GrapeCity.Win.MultiRow.LineStyle.Thin, System.Drawing.Color.LightGray)
        CellStyle14.Border = Border15
        CellStyle14.DisabledForeColor = System.Drawing.SystemColors.GrayText
        CellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        CellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        CellStyle14.ImeSentenceMode = GrapeCity.Win.MultiRow.ImeSentenceMode.NoControl
        CellStyle14.TextAlign = GrapeCity.Win.MultiRow.MultiRowContentAlignment.MiddleCenter
        CellStyle14.TextEffect = GrapeCity.Win.MultiRow.TextEffect.Flat
        CellStyle14.WordWrap = GrapeCity.Win.MultiRow.MultiRowTriState.[True]
        Me.削除.Style = CellStyle14
        Me.削除.TabIndex = 6
        Me.削除.Text = "削除"
        Me.削除.TrueValue = "true"
        Me.削除.Value = CType(0.0R, Double)
        '
        'Template1
        '
        Me.ColumnHeaders.AddRange(New GrapeCity.Win.MultiRow.ColumnHeaderSection() {Me.ColumnHeaderSection1})
        Me.Width = 968

    End Sub
    Friend WithEvents 行 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents 商品コード As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents 商品名称 As GrapeCity.Win.MultiRow.LabelCell
    Friend WithEvents 数量 As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents 原単価 As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents 売単価 As GrapeCity.Win.MultiRow.NumericUpDownCell
    Friend WithEvents 削除 As GrapeCity.Win.MultiRow.CheckBoxCell
    Friend WithEvents ColumnHeaderSection1 As GrapeCity.Win.MultiRow.ColumnHeaderSection
    Friend WithEvents ColumnHeaderCell1 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell2 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell3 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell4 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell5 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell6 As GrapeCity.Win.MultiRow.ColumnHeaderCell
    Friend WithEvents ColumnHeaderCell7 As GrapeCity.Win.MultiRow.ColumnHeaderCell
#End Region
End Class
