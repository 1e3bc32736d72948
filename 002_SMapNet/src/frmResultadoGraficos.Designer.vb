<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResultadoGraficos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResultadoGraficos))
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TipAppearance3 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TipAppearance4 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.krySplitFO = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.tchFO = New Steema.TeeChart.TChart()
        Me.Line1 = New Steema.TeeChart.Styles.Line()
        Me.gridFO = New FarPoint.Win.Spread.FpSpread()
        Me.gridFO_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.krySplitDesvio = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.tchResidualFlow = New Steema.TeeChart.TChart()
        Me.Line5 = New Steema.TeeChart.Styles.Line()
        Me.gridResidualFlow = New FarPoint.Win.Spread.FpSpread()
        Me.gridResidualFlow_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.krySplitFlow = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.tchVazoes = New Steema.TeeChart.TChart()
        Me.Line3 = New Steema.TeeChart.Styles.Line()
        Me.Line6 = New Steema.TeeChart.Styles.Line()
        Me.Bar1 = New Steema.TeeChart.Styles.Bar()
        Me.gridFlows = New FarPoint.Win.Spread.FpSpread()
        Me.gridFlows_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.krySplitOutrasVars = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.lblVariavel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lstVariaveis = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.gridOutrasVariaveis = New FarPoint.Win.Spread.FpSpread()
        Me.gridOutrasVariaveis_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tchVazaoModxObs = New Steema.TeeChart.TChart()
        Me.Line4 = New Steema.TeeChart.Styles.Line()
        Me.Points3 = New Steema.TeeChart.Styles.Points()
        Me.tabresultado = New System.Windows.Forms.TabControl()
        Me.tabFlows = New System.Windows.Forms.TabPage()
        Me.tabFO = New System.Windows.Forms.TabPage()
        Me.tabVazCalcMod = New System.Windows.Forms.TabPage()
        Me.tabResidual = New System.Windows.Forms.TabPage()
        Me.tabOutrasVariavies = New System.Windows.Forms.TabPage()
        CType(Me.krySplitFO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krySplitFO.Panel1.SuspendLayout()
        Me.krySplitFO.Panel2.SuspendLayout()
        Me.krySplitFO.SuspendLayout()
        CType(Me.gridFO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFO_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.krySplitDesvio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krySplitDesvio.Panel1.SuspendLayout()
        Me.krySplitDesvio.Panel2.SuspendLayout()
        Me.krySplitDesvio.SuspendLayout()
        CType(Me.gridResidualFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridResidualFlow_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.krySplitFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krySplitFlow.Panel1.SuspendLayout()
        Me.krySplitFlow.Panel2.SuspendLayout()
        Me.krySplitFlow.SuspendLayout()
        CType(Me.gridFlows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFlows_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.krySplitOutrasVars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.krySplitOutrasVars.Panel1.SuspendLayout()
        Me.krySplitOutrasVars.Panel2.SuspendLayout()
        Me.krySplitOutrasVars.SuspendLayout()
        CType(Me.gridOutrasVariaveis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridOutrasVariaveis_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabresultado.SuspendLayout()
        Me.tabFlows.SuspendLayout()
        Me.tabFO.SuspendLayout()
        Me.tabVazCalcMod.SuspendLayout()
        Me.tabResidual.SuspendLayout()
        Me.tabOutrasVariavies.SuspendLayout()
        Me.SuspendLayout()
        '
        'krySplitFO
        '
        Me.krySplitFO.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.krySplitFO, "krySplitFO")
        Me.krySplitFO.Name = "krySplitFO"
        '
        'krySplitFO.Panel1
        '
        Me.krySplitFO.Panel1.Controls.Add(Me.tchFO)
        CType(Me.krySplitFO.Panel1, ComponentFactory.Krypton.Toolkit.KryptonPanel).StateCommon.Color1 = System.Drawing.Color.White
        '
        'krySplitFO.Panel2
        '
        Me.krySplitFO.Panel2.Controls.Add(Me.gridFO)
        CType(Me.krySplitFO.Panel2, ComponentFactory.Krypton.Toolkit.KryptonPanel).StateCommon.Color1 = System.Drawing.Color.White
        '
        'tchFO
        '
        Me.tchFO.Aspect.View3D = False
        Me.tchFO.Aspect.ZOffset = 0.0R
        Me.tchFO.Axes.Bottom.Title.Caption = "Generation"
        Me.tchFO.Axes.Bottom.Title.Lines = New String() {"Generation"}
        Me.tchFO.Axes.Bottom.Title.Transparent = True
        Me.tchFO.Axes.Depth.Title.Transparent = True
        Me.tchFO.Axes.DepthTop.Title.Transparent = True
        Me.tchFO.Axes.Left.Title.Caption = "Objective Value"
        Me.tchFO.Axes.Left.Title.Lines = New String() {"Objective Value"}
        Me.tchFO.Axes.Left.Title.Transparent = True
        Me.tchFO.Axes.Right.Title.Transparent = True
        Me.tchFO.Axes.Top.Title.Transparent = True
        Me.tchFO.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tchFO, "tchFO")
        Me.tchFO.Header.Lines = New String() {My.Resources.RuntimeString.strFO}
        Me.tchFO.Legend.Alignment = Steema.TeeChart.LegendAlignments.Bottom
        Me.tchFO.Legend.LegendStyle = Steema.TeeChart.LegendStyles.Series
        Me.tchFO.Name = "tchFO"
        Me.tchFO.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tchFO.Panel.Brush.Gradient.Visible = False
        Me.tchFO.Series.Add(Me.Line1)
        Me.tchFO.Walls.Visible = False
        '
        'Line1
        '
        Me.Line1.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line1.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line1.ColorEach = False
        Me.Line1.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.Line1.LinePen.Width = 2
        Me.Line1.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line1.Marks.Callout.ArrowHeadSize = 8
        Me.Line1.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line1.Marks.Callout.Distance = 0
        Me.Line1.Marks.Callout.Draw3D = False
        Me.Line1.Marks.Callout.Length = 10
        Me.Line1.Marks.Callout.Series = Me.Line1
        Me.Line1.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line1.Marks.Callout.Visible = False
        Me.Line1.Marks.Series = Me.Line1
        Me.Line1.Pointer.Series = Me.Line1
        Me.Line1.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.XValues.DataMember = "X"
        Me.Line1.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line1.YValues.DataMember = "Y"
        '
        'gridFO
        '
        Me.gridFO.About = "2.5.2009.2005"
        resources.ApplyResources(Me.gridFO, "gridFO")
        Me.gridFO.AllowUserZoom = False
        Me.gridFO.BackColor = System.Drawing.SystemColors.Control
        Me.gridFO.EditModeReplace = True
        Me.gridFO.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridFO.Name = "gridFO"
        Me.gridFO.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridFO_Sheet1})
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridFO.TextTipAppearance = TipAppearance2
        Me.gridFO.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'gridFO_Sheet1
        '
        Me.gridFO_Sheet1.Reset()
        Me.gridFO_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridFO_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridFO_Sheet1.ColumnCount = 2
        Me.gridFO_Sheet1.RowCount = 2
        Me.gridFO_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridFO_Sheet1.AutoCalculation = False
        Me.gridFO_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Ger"
        Me.gridFO_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Obj Value"
        Me.gridFO_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFO_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridFO_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridFO_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridFO_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridFO_Sheet1.Columns.Get(0).Label = "Ger"
        Me.gridFO_Sheet1.Columns.Get(0).Width = 56.0!
        NumberCellType1.DecimalPlaces = 5
        Me.gridFO_Sheet1.Columns.Get(1).CellType = NumberCellType1
        Me.gridFO_Sheet1.Columns.Get(1).Label = "Obj Value"
        Me.gridFO_Sheet1.Columns.Get(1).Width = 119.0!
        Me.gridFO_Sheet1.DataAutoCellTypes = False
        Me.gridFO_Sheet1.DataAutoHeadings = False
        Me.gridFO_Sheet1.DataAutoSizeColumns = False
        Me.gridFO_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridFO_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFO_Sheet1.DefaultStyle.Locked = False
        Me.gridFO_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridFO_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFO_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridFO_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridFO_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridFO_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridFO_Sheet1.RowHeader.Visible = False
        Me.gridFO_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFO_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridFO_Sheet1.SheetCornerStyle.Locked = False
        Me.gridFO_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridFO_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'krySplitDesvio
        '
        Me.krySplitDesvio.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.krySplitDesvio, "krySplitDesvio")
        Me.krySplitDesvio.Name = "krySplitDesvio"
        '
        'krySplitDesvio.Panel1
        '
        Me.krySplitDesvio.Panel1.Controls.Add(Me.tchResidualFlow)
        CType(Me.krySplitDesvio.Panel1, ComponentFactory.Krypton.Toolkit.KryptonPanel).StateCommon.Color1 = System.Drawing.Color.White
        '
        'krySplitDesvio.Panel2
        '
        Me.krySplitDesvio.Panel2.Controls.Add(Me.gridResidualFlow)
        CType(Me.krySplitDesvio.Panel2, ComponentFactory.Krypton.Toolkit.KryptonPanel).StateCommon.Color1 = System.Drawing.Color.White
        '
        'tchResidualFlow
        '
        Me.tchResidualFlow.Aspect.ClipPoints = False
        Me.tchResidualFlow.Aspect.Orthogonal = False
        Me.tchResidualFlow.Aspect.View3D = False
        Me.tchResidualFlow.Aspect.ZOffset = 0.0R
        Me.tchResidualFlow.Aspect.ZoomText = False
        Me.tchResidualFlow.Axes.Bottom.Increment = 1.0R
        Me.tchResidualFlow.Axes.Bottom.Title.Caption = "Periods"
        Me.tchResidualFlow.Axes.Bottom.Title.Lines = New String() {"Periods"}
        Me.tchResidualFlow.Axes.Bottom.Title.Transparent = True
        Me.tchResidualFlow.Axes.Depth.Title.Transparent = True
        Me.tchResidualFlow.Axes.DepthTop.Title.Transparent = True
        Me.tchResidualFlow.Axes.Left.Title.Caption = "Flow (m3/s)"
        Me.tchResidualFlow.Axes.Left.Title.Lines = New String() {"Flow (m3/s)"}
        Me.tchResidualFlow.Axes.Left.Title.Transparent = True
        Me.tchResidualFlow.Axes.Right.Title.Transparent = True
        Me.tchResidualFlow.Axes.Top.Title.Transparent = True
        Me.tchResidualFlow.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tchResidualFlow, "tchResidualFlow")
        Me.tchResidualFlow.Header.Lines = New String() {My.Resources.RuntimeString.strResidualFlow}
        Me.tchResidualFlow.Legend.Alignment = Steema.TeeChart.LegendAlignments.Bottom
        Me.tchResidualFlow.Legend.LegendStyle = Steema.TeeChart.LegendStyles.Series
        Me.tchResidualFlow.Name = "tchResidualFlow"
        Me.tchResidualFlow.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tchResidualFlow.Panel.Brush.Gradient.Visible = False
        Me.tchResidualFlow.Panel.Shadow.Visible = True
        Me.tchResidualFlow.Series.Add(Me.Line5)
        Me.tchResidualFlow.Walls.Visible = False
        '
        'Line5
        '
        Me.Line5.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line5.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line5.ColorEach = False
        Me.Line5.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.Line5.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line5.Marks.Callout.ArrowHeadSize = 8
        Me.Line5.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line5.Marks.Callout.Distance = 0
        Me.Line5.Marks.Callout.Draw3D = False
        Me.Line5.Marks.Callout.Length = 10
        Me.Line5.Marks.Callout.Series = Me.Line5
        Me.Line5.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line5.Marks.Callout.Visible = False
        Me.Line5.Marks.Series = Me.Line5
        Me.Line5.Pointer.Series = Me.Line5
        Me.Line5.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        resources.ApplyResources(Me.Line5, "Line5")
        Me.Line5.XValues.DataMember = "X"
        Me.Line5.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line5.YValues.DataMember = "Y"
        '
        'gridResidualFlow
        '
        Me.gridResidualFlow.About = "2.5.2009.2005"
        resources.ApplyResources(Me.gridResidualFlow, "gridResidualFlow")
        Me.gridResidualFlow.AllowUserZoom = False
        Me.gridResidualFlow.BackColor = System.Drawing.SystemColors.Control
        Me.gridResidualFlow.EditModeReplace = True
        Me.gridResidualFlow.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridResidualFlow.Name = "gridResidualFlow"
        Me.gridResidualFlow.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridResidualFlow_Sheet1})
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridResidualFlow.TextTipAppearance = TipAppearance1
        Me.gridResidualFlow.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'gridResidualFlow_Sheet1
        '
        Me.gridResidualFlow_Sheet1.Reset()
        Me.gridResidualFlow_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridResidualFlow_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridResidualFlow_Sheet1.ColumnCount = 2
        Me.gridResidualFlow_Sheet1.RowCount = 2
        Me.gridResidualFlow_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridResidualFlow_Sheet1.AutoCalculation = False
        Me.gridResidualFlow_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Time"
        Me.gridResidualFlow_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Residual Flow (m3/s)"
        Me.gridResidualFlow_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridResidualFlow_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridResidualFlow_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridResidualFlow_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridResidualFlow_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridResidualFlow_Sheet1.Columns.Get(0).Label = "Time"
        Me.gridResidualFlow_Sheet1.Columns.Get(0).Width = 56.0!
        NumberCellType2.DecimalPlaces = 2
        Me.gridResidualFlow_Sheet1.Columns.Get(1).CellType = NumberCellType2
        Me.gridResidualFlow_Sheet1.Columns.Get(1).Label = "Residual Flow (m3/s)"
        Me.gridResidualFlow_Sheet1.Columns.Get(1).Width = 134.0!
        Me.gridResidualFlow_Sheet1.DataAutoCellTypes = False
        Me.gridResidualFlow_Sheet1.DataAutoHeadings = False
        Me.gridResidualFlow_Sheet1.DataAutoSizeColumns = False
        Me.gridResidualFlow_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridResidualFlow_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridResidualFlow_Sheet1.DefaultStyle.Locked = False
        Me.gridResidualFlow_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridResidualFlow_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridResidualFlow_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridResidualFlow_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridResidualFlow_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridResidualFlow_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridResidualFlow_Sheet1.RowHeader.Visible = False
        Me.gridResidualFlow_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridResidualFlow_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridResidualFlow_Sheet1.SheetCornerStyle.Locked = False
        Me.gridResidualFlow_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridResidualFlow_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'krySplitFlow
        '
        Me.krySplitFlow.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.krySplitFlow, "krySplitFlow")
        Me.krySplitFlow.Name = "krySplitFlow"
        '
        'krySplitFlow.Panel1
        '
        Me.krySplitFlow.Panel1.Controls.Add(Me.tchVazoes)
        CType(Me.krySplitFlow.Panel1, ComponentFactory.Krypton.Toolkit.KryptonPanel).StateCommon.Color1 = System.Drawing.Color.White
        '
        'krySplitFlow.Panel2
        '
        Me.krySplitFlow.Panel2.Controls.Add(Me.gridFlows)
        '
        'tchVazoes
        '
        Me.tchVazoes.Aspect.View3D = False
        Me.tchVazoes.Aspect.ZOffset = 0.0R
        Me.tchVazoes.Axes.Bottom.MaximumOffset = 28
        Me.tchVazoes.Axes.Bottom.MinimumOffset = 28
        Me.tchVazoes.Axes.Bottom.Title.Caption = "Time"
        Me.tchVazoes.Axes.Bottom.Title.Lines = New String() {"Time"}
        Me.tchVazoes.Axes.Bottom.Title.Transparent = True
        Me.tchVazoes.Axes.Depth.Title.Transparent = True
        Me.tchVazoes.Axes.DepthTop.Title.Transparent = True
        Me.tchVazoes.Axes.Left.Title.Caption = "Flow (m3/s)"
        Me.tchVazoes.Axes.Left.Title.Lines = New String() {"Flow (m3/s)"}
        Me.tchVazoes.Axes.Left.Title.Transparent = True
        Me.tchVazoes.Axes.Right.Inverted = True
        Me.tchVazoes.Axes.Right.Title.Transparent = True
        Me.tchVazoes.Axes.Top.Title.Transparent = True
        Me.tchVazoes.Axes.Top.Visible = False
        Me.tchVazoes.BackColor = System.Drawing.Color.Transparent
        Me.tchVazoes.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.tchVazoes, "tchVazoes")
        Me.tchVazoes.Header.Lines = New String() {My.Resources.RuntimeString.strObsModFlow}
        Me.tchVazoes.Legend.Alignment = Steema.TeeChart.LegendAlignments.Bottom
        Me.tchVazoes.Legend.LegendStyle = Steema.TeeChart.LegendStyles.Series
        Me.tchVazoes.Name = "tchVazoes"
        Me.tchVazoes.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tchVazoes.Panel.Brush.Gradient.Visible = False
        Me.tchVazoes.Series.Add(Me.Line3)
        Me.tchVazoes.Series.Add(Me.Line6)
        Me.tchVazoes.Series.Add(Me.Bar1)
        Me.tchVazoes.Walls.Visible = False
        '
        'Line3
        '
        Me.Line3.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line3.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line3.ColorEach = False
        Me.Line3.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.Line3.LinePen.Width = 2
        Me.Line3.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line3.Marks.Callout.ArrowHeadSize = 8
        Me.Line3.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line3.Marks.Callout.Distance = 0
        Me.Line3.Marks.Callout.Draw3D = False
        Me.Line3.Marks.Callout.Length = 10
        Me.Line3.Marks.Callout.Series = Me.Line3
        Me.Line3.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line3.Marks.Callout.Visible = False
        Me.Line3.Marks.Series = Me.Line3
        Me.Line3.Pointer.Series = Me.Line3
        Me.Line3.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        resources.ApplyResources(Me.Line3, "Line3")
        Me.Line3.XValues.DataMember = "X"
        Me.Line3.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line3.YValues.DataMember = "Y"
        '
        'Line6
        '
        Me.Line6.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Line6.Color = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Line6.ColorEach = False
        Me.Line6.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Line6.LinePen.Width = 2
        Me.Line6.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line6.Marks.Callout.ArrowHeadSize = 8
        Me.Line6.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line6.Marks.Callout.Distance = 0
        Me.Line6.Marks.Callout.Draw3D = False
        Me.Line6.Marks.Callout.Length = 10
        Me.Line6.Marks.Callout.Series = Me.Line6
        Me.Line6.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line6.Marks.Callout.Visible = False
        Me.Line6.Marks.Series = Me.Line6
        Me.Line6.Pointer.Series = Me.Line6
        Me.Line6.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        resources.ApplyResources(Me.Line6, "Line6")
        Me.Line6.XValues.DataMember = "X"
        Me.Line6.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line6.YValues.DataMember = "Y"
        '
        'Bar1
        '
        Me.Bar1.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bar1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bar1.ColorEach = False
        Me.Bar1.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Bar1.Marks.Callout.ArrowHeadSize = 8
        Me.Bar1.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Bar1.Marks.Callout.Distance = 0
        Me.Bar1.Marks.Callout.Draw3D = False
        Me.Bar1.Marks.Callout.Length = 20
        Me.Bar1.Marks.Callout.Series = Me.Bar1
        Me.Bar1.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Bar1.Marks.Callout.Visible = False
        Me.Bar1.Marks.Series = Me.Bar1
        Me.Bar1.Marks.Visible = False
        Me.Bar1.MultiBar = Steema.TeeChart.Styles.MultiBars.None
        Me.Bar1.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer))
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.VertAxis = Steema.TeeChart.Styles.VerticalAxis.Right
        Me.Bar1.XValues.DataMember = "X"
        Me.Bar1.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Bar1.YValues.DataMember = "Bar"
        '
        'gridFlows
        '
        Me.gridFlows.About = "2.5.2009.2005"
        resources.ApplyResources(Me.gridFlows, "gridFlows")
        Me.gridFlows.AllowUserZoom = False
        Me.gridFlows.BackColor = System.Drawing.SystemColors.Control
        Me.gridFlows.EditModeReplace = True
        Me.gridFlows.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridFlows.Name = "gridFlows"
        Me.gridFlows.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridFlows_Sheet1})
        TipAppearance3.BackColor = System.Drawing.SystemColors.Info
        TipAppearance3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance3.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridFlows.TextTipAppearance = TipAppearance3
        Me.gridFlows.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'gridFlows_Sheet1
        '
        Me.gridFlows_Sheet1.Reset()
        Me.gridFlows_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridFlows_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridFlows_Sheet1.ColumnCount = 3
        Me.gridFlows_Sheet1.RowCount = 2
        Me.gridFlows_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridFlows_Sheet1.AutoCalculation = False
        Me.gridFlows_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Time"
        Me.gridFlows_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Obs Flow (m3/s)"
        Me.gridFlows_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Mod Flow (m3/s)"
        Me.gridFlows_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFlows_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridFlows_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridFlows_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridFlows_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridFlows_Sheet1.Columns.Get(0).Label = "Time"
        Me.gridFlows_Sheet1.Columns.Get(0).Width = 87.0!
        NumberCellType3.DecimalPlaces = 3
        Me.gridFlows_Sheet1.Columns.Get(1).CellType = NumberCellType3
        Me.gridFlows_Sheet1.Columns.Get(1).Label = "Obs Flow (m3/s)"
        Me.gridFlows_Sheet1.Columns.Get(1).Width = 103.0!
        NumberCellType4.DecimalPlaces = 3
        Me.gridFlows_Sheet1.Columns.Get(2).CellType = NumberCellType4
        Me.gridFlows_Sheet1.Columns.Get(2).Label = "Mod Flow (m3/s)"
        Me.gridFlows_Sheet1.Columns.Get(2).Width = 107.0!
        Me.gridFlows_Sheet1.DataAutoCellTypes = False
        Me.gridFlows_Sheet1.DataAutoHeadings = False
        Me.gridFlows_Sheet1.DataAutoSizeColumns = False
        Me.gridFlows_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridFlows_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFlows_Sheet1.DefaultStyle.Locked = False
        Me.gridFlows_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridFlows_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFlows_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridFlows_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridFlows_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridFlows_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridFlows_Sheet1.RowHeader.Visible = False
        Me.gridFlows_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridFlows_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridFlows_Sheet1.SheetCornerStyle.Locked = False
        Me.gridFlows_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridFlows_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'krySplitOutrasVars
        '
        Me.krySplitOutrasVars.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.krySplitOutrasVars, "krySplitOutrasVars")
        Me.krySplitOutrasVars.Name = "krySplitOutrasVars"
        '
        'krySplitOutrasVars.Panel1
        '
        Me.krySplitOutrasVars.Panel1.Controls.Add(Me.lblVariavel)
        Me.krySplitOutrasVars.Panel1.Controls.Add(Me.lstVariaveis)
        CType(Me.krySplitOutrasVars.Panel1, ComponentFactory.Krypton.Toolkit.KryptonPanel).StateCommon.Color1 = System.Drawing.Color.White
        '
        'krySplitOutrasVars.Panel2
        '
        Me.krySplitOutrasVars.Panel2.Controls.Add(Me.gridOutrasVariaveis)
        '
        'lblVariavel
        '
        resources.ApplyResources(Me.lblVariavel, "lblVariavel")
        Me.lblVariavel.Name = "lblVariavel"
        Me.lblVariavel.Values.Text = resources.GetString("lblVariavel.Values.Text")
        '
        'lstVariaveis
        '
        resources.ApplyResources(Me.lstVariaveis, "lstVariaveis")
        Me.lstVariaveis.Name = "lstVariaveis"
        '
        'gridOutrasVariaveis
        '
        Me.gridOutrasVariaveis.About = "2.5.2009.2005"
        resources.ApplyResources(Me.gridOutrasVariaveis, "gridOutrasVariaveis")
        Me.gridOutrasVariaveis.AllowUserZoom = False
        Me.gridOutrasVariaveis.BackColor = System.Drawing.SystemColors.Control
        Me.gridOutrasVariaveis.EditModeReplace = True
        Me.gridOutrasVariaveis.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridOutrasVariaveis.Name = "gridOutrasVariaveis"
        Me.gridOutrasVariaveis.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridOutrasVariaveis_Sheet1})
        TipAppearance4.BackColor = System.Drawing.SystemColors.Info
        TipAppearance4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance4.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridOutrasVariaveis.TextTipAppearance = TipAppearance4
        Me.gridOutrasVariaveis.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'gridOutrasVariaveis_Sheet1
        '
        Me.gridOutrasVariaveis_Sheet1.Reset()
        Me.gridOutrasVariaveis_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridOutrasVariaveis_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridOutrasVariaveis_Sheet1.ColumnCount = 2
        Me.gridOutrasVariaveis_Sheet1.RowCount = 2
        Me.gridOutrasVariaveis_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridOutrasVariaveis_Sheet1.AutoCalculation = False
        Me.gridOutrasVariaveis_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Time"
        Me.gridOutrasVariaveis_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "{var}"
        Me.gridOutrasVariaveis_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridOutrasVariaveis_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridOutrasVariaveis_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridOutrasVariaveis_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridOutrasVariaveis_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridOutrasVariaveis_Sheet1.Columns.Get(0).Label = "Time"
        Me.gridOutrasVariaveis_Sheet1.Columns.Get(0).Width = 56.0!
        NumberCellType5.DecimalPlaces = 2
        Me.gridOutrasVariaveis_Sheet1.Columns.Get(1).CellType = NumberCellType5
        Me.gridOutrasVariaveis_Sheet1.Columns.Get(1).Label = "{var}"
        Me.gridOutrasVariaveis_Sheet1.Columns.Get(1).Width = 200.0!
        Me.gridOutrasVariaveis_Sheet1.DataAutoCellTypes = False
        Me.gridOutrasVariaveis_Sheet1.DataAutoHeadings = False
        Me.gridOutrasVariaveis_Sheet1.DataAutoSizeColumns = False
        Me.gridOutrasVariaveis_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridOutrasVariaveis_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridOutrasVariaveis_Sheet1.DefaultStyle.Locked = False
        Me.gridOutrasVariaveis_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridOutrasVariaveis_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridOutrasVariaveis_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridOutrasVariaveis_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridOutrasVariaveis_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridOutrasVariaveis_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridOutrasVariaveis_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridOutrasVariaveis_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridOutrasVariaveis_Sheet1.SheetCornerStyle.Locked = False
        Me.gridOutrasVariaveis_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridOutrasVariaveis_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tchVazaoModxObs
        '
        Me.tchVazaoModxObs.Aspect.View3D = False
        Me.tchVazaoModxObs.Aspect.ZOffset = 0.0R
        Me.tchVazaoModxObs.Axes.Bottom.MaximumOffset = 22
        Me.tchVazaoModxObs.Axes.Bottom.MinimumOffset = 22
        Me.tchVazaoModxObs.Axes.Bottom.Title.Caption = "Period"
        Me.tchVazaoModxObs.Axes.Bottom.Title.Lines = New String() {"Period"}
        Me.tchVazaoModxObs.Axes.Bottom.Title.Transparent = True
        Me.tchVazaoModxObs.Axes.Depth.Title.Transparent = True
        Me.tchVazaoModxObs.Axes.DepthTop.Title.Transparent = True
        Me.tchVazaoModxObs.Axes.Left.MaximumOffset = 37
        Me.tchVazaoModxObs.Axes.Left.Title.Caption = "Flow (m3/s)"
        Me.tchVazaoModxObs.Axes.Left.Title.Lines = New String() {"Flow (m3/s)"}
        Me.tchVazaoModxObs.Axes.Left.Title.Transparent = True
        Me.tchVazaoModxObs.Axes.Right.Automatic = False
        Me.tchVazaoModxObs.Axes.Right.AutomaticMaximum = False
        Me.tchVazaoModxObs.Axes.Right.AutomaticMinimum = False
        Me.tchVazaoModxObs.Axes.Right.Maximum = 2000.0R
        Me.tchVazaoModxObs.Axes.Right.MaximumOffset = 37
        Me.tchVazaoModxObs.Axes.Right.Minimum = 0.0R
        Me.tchVazaoModxObs.Axes.Right.Title.Caption = "Prec (mm)"
        Me.tchVazaoModxObs.Axes.Right.Title.Lines = New String() {"Prec (mm)"}
        Me.tchVazaoModxObs.Axes.Right.Title.Transparent = True
        Me.tchVazaoModxObs.Axes.Top.Title.Transparent = True
        Me.tchVazaoModxObs.BackColor = System.Drawing.Color.Transparent
        Me.tchVazaoModxObs.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.tchVazaoModxObs, "tchVazaoModxObs")
        Me.tchVazaoModxObs.Header.Visible = False
        Me.tchVazaoModxObs.Legend.Alignment = Steema.TeeChart.LegendAlignments.Bottom
        Me.tchVazaoModxObs.Name = "tchVazaoModxObs"
        Me.tchVazaoModxObs.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tchVazaoModxObs.Panel.Brush.Gradient.Visible = False
        Me.tchVazaoModxObs.Panel.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tchVazaoModxObs.Panel.Shadow.Visible = True
        Me.tchVazaoModxObs.Series.Add(Me.Line4)
        Me.tchVazaoModxObs.Series.Add(Me.Points3)
        Me.tchVazaoModxObs.Walls.Visible = False
        '
        'Line4
        '
        Me.Line4.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line4.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.Line4.ColorEach = False
        Me.Line4.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.Line4.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Line4.Marks.Callout.ArrowHeadSize = 8
        Me.Line4.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Line4.Marks.Callout.Distance = 0
        Me.Line4.Marks.Callout.Draw3D = False
        Me.Line4.Marks.Callout.Length = 10
        Me.Line4.Marks.Callout.Series = Me.Line4
        Me.Line4.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Line4.Marks.Callout.Visible = False
        Me.Line4.Marks.Series = Me.Line4
        Me.Line4.Pointer.Series = Me.Line4
        Me.Line4.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        resources.ApplyResources(Me.Line4, "Line4")
        Me.Line4.XValues.DataMember = "X"
        Me.Line4.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Line4.YValues.DataMember = "Y"
        '
        'Points3
        '
        Me.Points3.Color = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Points3.ColorEach = False
        Me.Points3.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.Points3.Marks.ArrowLength = 10
        Me.Points3.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.Points3.Marks.Callout.ArrowHeadSize = 8
        Me.Points3.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.Points3.Marks.Callout.Distance = 0
        Me.Points3.Marks.Callout.Draw3D = False
        Me.Points3.Marks.Callout.Length = 10
        Me.Points3.Marks.Callout.Series = Me.Points3
        Me.Points3.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.Points3.Marks.Callout.Visible = False
        Me.Points3.Marks.Series = Me.Points3
        Me.Points3.Pointer.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Points3.Pointer.Brush.Gradient.StartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Points3.Pointer.HorizSize = 2
        Me.Points3.Pointer.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.Points3.Pointer.Series = Me.Points3
        Me.Points3.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Cross
        Me.Points3.Pointer.VertSize = 2
        Me.Points3.Pointer.Visible = False
        resources.ApplyResources(Me.Points3, "Points3")
        Me.Points3.XValues.DataMember = "X"
        Me.Points3.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.Points3.YValues.DataMember = "Y"
        '
        'tabresultado
        '
        Me.tabresultado.Controls.Add(Me.tabFlows)
        Me.tabresultado.Controls.Add(Me.tabFO)
        Me.tabresultado.Controls.Add(Me.tabVazCalcMod)
        Me.tabresultado.Controls.Add(Me.tabResidual)
        Me.tabresultado.Controls.Add(Me.tabOutrasVariavies)
        resources.ApplyResources(Me.tabresultado, "tabresultado")
        Me.tabresultado.Name = "tabresultado"
        Me.tabresultado.SelectedIndex = 0
        '
        'tabFlows
        '
        Me.tabFlows.Controls.Add(Me.krySplitFlow)
        resources.ApplyResources(Me.tabFlows, "tabFlows")
        Me.tabFlows.Name = "tabFlows"
        Me.tabFlows.UseVisualStyleBackColor = True
        '
        'tabFO
        '
        Me.tabFO.Controls.Add(Me.krySplitFO)
        resources.ApplyResources(Me.tabFO, "tabFO")
        Me.tabFO.Name = "tabFO"
        Me.tabFO.UseVisualStyleBackColor = True
        '
        'tabVazCalcMod
        '
        Me.tabVazCalcMod.Controls.Add(Me.tchVazaoModxObs)
        resources.ApplyResources(Me.tabVazCalcMod, "tabVazCalcMod")
        Me.tabVazCalcMod.Name = "tabVazCalcMod"
        Me.tabVazCalcMod.UseVisualStyleBackColor = True
        '
        'tabResidual
        '
        Me.tabResidual.Controls.Add(Me.krySplitDesvio)
        resources.ApplyResources(Me.tabResidual, "tabResidual")
        Me.tabResidual.Name = "tabResidual"
        Me.tabResidual.UseVisualStyleBackColor = True
        '
        'tabOutrasVariavies
        '
        Me.tabOutrasVariavies.Controls.Add(Me.krySplitOutrasVars)
        resources.ApplyResources(Me.tabOutrasVariavies, "tabOutrasVariavies")
        Me.tabOutrasVariavies.Name = "tabOutrasVariavies"
        Me.tabOutrasVariavies.UseVisualStyleBackColor = True
        '
        'frmResultadoGraficos
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabresultado)
        Me.Name = "frmResultadoGraficos"
        Me.krySplitFO.Panel1.ResumeLayout(False)
        Me.krySplitFO.Panel2.ResumeLayout(False)
        CType(Me.krySplitFO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krySplitFO.ResumeLayout(False)
        CType(Me.gridFO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFO_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krySplitDesvio.Panel1.ResumeLayout(False)
        Me.krySplitDesvio.Panel2.ResumeLayout(False)
        CType(Me.krySplitDesvio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krySplitDesvio.ResumeLayout(False)
        CType(Me.gridResidualFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridResidualFlow_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krySplitFlow.Panel1.ResumeLayout(False)
        Me.krySplitFlow.Panel2.ResumeLayout(False)
        CType(Me.krySplitFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krySplitFlow.ResumeLayout(False)
        CType(Me.gridFlows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFlows_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krySplitOutrasVars.Panel1.ResumeLayout(False)
        Me.krySplitOutrasVars.Panel1.PerformLayout()
        Me.krySplitOutrasVars.Panel2.ResumeLayout(False)
        CType(Me.krySplitOutrasVars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.krySplitOutrasVars.ResumeLayout(False)
        CType(Me.gridOutrasVariaveis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridOutrasVariaveis_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabresultado.ResumeLayout(False)
        Me.tabFlows.ResumeLayout(False)
        Me.tabFO.ResumeLayout(False)
        Me.tabVazCalcMod.ResumeLayout(False)
        Me.tabResidual.ResumeLayout(False)
        Me.tabOutrasVariavies.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tchVazaoModxObs As Steema.TeeChart.TChart
    Friend WithEvents Line4 As Steema.TeeChart.Styles.Line
    Friend WithEvents Points3 As Steema.TeeChart.Styles.Points
    Friend WithEvents tabresultado As System.Windows.Forms.TabControl
    Friend WithEvents tabFO As System.Windows.Forms.TabPage
    Friend WithEvents tabVazCalcMod As System.Windows.Forms.TabPage
    Friend WithEvents krySplitFO As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents gridFO As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridFO_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabResidual As System.Windows.Forms.TabPage
    Friend WithEvents krySplitDesvio As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents tchResidualFlow As Steema.TeeChart.TChart
    Friend WithEvents gridResidualFlow As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridResidualFlow_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Line5 As Steema.TeeChart.Styles.Line
    Friend WithEvents tabFlows As System.Windows.Forms.TabPage
    Friend WithEvents krySplitFlow As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents gridFlows As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridFlows_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tchFO As Steema.TeeChart.TChart
    Friend WithEvents Line1 As Steema.TeeChart.Styles.Line
    Friend WithEvents tchVazoes As Steema.TeeChart.TChart
    Friend WithEvents Line3 As Steema.TeeChart.Styles.Line
    Friend WithEvents Line6 As Steema.TeeChart.Styles.Line
    Friend WithEvents Bar1 As Steema.TeeChart.Styles.Bar
    Friend WithEvents tabOutrasVariavies As System.Windows.Forms.TabPage
    Friend WithEvents krySplitOutrasVars As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents lblVariavel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lstVariaveis As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents gridOutrasVariaveis As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridOutrasVariaveis_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
