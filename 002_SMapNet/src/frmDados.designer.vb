<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDados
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDados))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TipAppearance2 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TipAppearance3 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.xptEvaporacao = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.gridEvaporacao = New FarPoint.Win.Spread.FpSpread()
        Me.gridEvaporacao_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.xptPrecipitacao = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.gridPrecipitacao = New FarPoint.Win.Spread.FpSpread()
        Me.gridPrecipitacao_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.xptVazaoObservada = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.gridVazaoObservada = New FarPoint.Win.Spread.FpSpread()
        Me.gridVazaoObservada_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.botCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.botOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblInicio = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblNumeroPeriodos = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtNumeroPeriodos = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.xptDataIni = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.lblDataInicio = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.xptEvaporacao.SuspendLayout()
        CType(Me.gridEvaporacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridEvaporacao_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xptPrecipitacao.SuspendLayout()
        CType(Me.gridPrecipitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPrecipitacao_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xptVazaoObservada.SuspendLayout()
        CType(Me.gridVazaoObservada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridVazaoObservada_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xptDataIni.SuspendLayout()
        Me.SuspendLayout()
        '
        'xptEvaporacao
        '
        resources.ApplyResources(Me.xptEvaporacao, "xptEvaporacao")
        Me.xptEvaporacao.BackColor = System.Drawing.Color.Transparent
        Me.xptEvaporacao.Controls.Add(Me.gridEvaporacao)
        Me.xptEvaporacao.Name = "xptEvaporacao"
        Me.xptEvaporacao.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptEvaporacao.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptEvaporacao.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptEvaporacao.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptEvaporacao.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown"), System.Drawing.Bitmap)
        Me.xptEvaporacao.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight"), System.Drawing.Bitmap)
        Me.xptEvaporacao.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp"), System.Drawing.Bitmap)
        Me.xptEvaporacao.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight"), System.Drawing.Bitmap)
        Me.xptEvaporacao.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptEvaporacao.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptEvaporacao.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptEvaporacao.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptEvaporacao.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'gridEvaporacao
        '
        Me.gridEvaporacao.About = "2.5.2009.2005"
        resources.ApplyResources(Me.gridEvaporacao, "gridEvaporacao")
        Me.gridEvaporacao.AllowUserZoom = False
        Me.gridEvaporacao.BackColor = System.Drawing.Color.Transparent
        Me.gridEvaporacao.EditModeReplace = True
        Me.gridEvaporacao.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridEvaporacao.Name = "gridEvaporacao"
        '
        'gridEvaporacao.Sheets
        '
        Me.gridEvaporacao.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridEvaporacao_Sheet1})
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridEvaporacao.TextTipAppearance = TipAppearance1
        '
        'gridEvaporacao_Sheet1
        '
        Me.gridEvaporacao_Sheet1.Reset()
        Me.gridEvaporacao_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridEvaporacao_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridEvaporacao_Sheet1.ColumnCount = 2
        Me.gridEvaporacao_Sheet1.RowCount = 2
        Me.gridEvaporacao_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridEvaporacao_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "{per}"
        Me.gridEvaporacao_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Evap (mm)"
        Me.gridEvaporacao_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridEvaporacao_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridEvaporacao_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridEvaporacao_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridEvaporacao_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridEvaporacao_Sheet1.Columns.Get(0).Label = "{per}"
        Me.gridEvaporacao_Sheet1.Columns.Get(0).Width = 61.0!
        NumberCellType1.DecimalPlaces = 2
        Me.gridEvaporacao_Sheet1.Columns.Get(1).CellType = NumberCellType1
        Me.gridEvaporacao_Sheet1.Columns.Get(1).Label = "Evap (mm)"
        Me.gridEvaporacao_Sheet1.Columns.Get(1).Width = 104.0!
        Me.gridEvaporacao_Sheet1.DataAutoCellTypes = False
        Me.gridEvaporacao_Sheet1.DataAutoHeadings = False
        Me.gridEvaporacao_Sheet1.DataAutoSizeColumns = False
        Me.gridEvaporacao_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridEvaporacao_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridEvaporacao_Sheet1.DefaultStyle.Locked = False
        Me.gridEvaporacao_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridEvaporacao_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridEvaporacao_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridEvaporacao_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridEvaporacao_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridEvaporacao_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridEvaporacao_Sheet1.RowHeader.Visible = False
        Me.gridEvaporacao_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridEvaporacao_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridEvaporacao_Sheet1.SheetCornerStyle.Locked = False
        Me.gridEvaporacao_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridEvaporacao_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'xptPrecipitacao
        '
        resources.ApplyResources(Me.xptPrecipitacao, "xptPrecipitacao")
        Me.xptPrecipitacao.BackColor = System.Drawing.Color.Transparent
        Me.xptPrecipitacao.Controls.Add(Me.gridPrecipitacao)
        Me.xptPrecipitacao.Name = "xptPrecipitacao"
        Me.xptPrecipitacao.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptPrecipitacao.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptPrecipitacao.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptPrecipitacao.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptPrecipitacao.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown1"), System.Drawing.Bitmap)
        Me.xptPrecipitacao.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight1"), System.Drawing.Bitmap)
        Me.xptPrecipitacao.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp1"), System.Drawing.Bitmap)
        Me.xptPrecipitacao.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight1"), System.Drawing.Bitmap)
        Me.xptPrecipitacao.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptPrecipitacao.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptPrecipitacao.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptPrecipitacao.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptPrecipitacao.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'gridPrecipitacao
        '
        Me.gridPrecipitacao.About = "2.5.2009.2005"
        resources.ApplyResources(Me.gridPrecipitacao, "gridPrecipitacao")
        Me.gridPrecipitacao.AllowUserZoom = False
        Me.gridPrecipitacao.BackColor = System.Drawing.Color.Transparent
        Me.gridPrecipitacao.EditModeReplace = True
        Me.gridPrecipitacao.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridPrecipitacao.Name = "gridPrecipitacao"
        '
        'gridPrecipitacao.Sheets
        '
        Me.gridPrecipitacao.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridPrecipitacao_Sheet1})
        TipAppearance2.BackColor = System.Drawing.SystemColors.Info
        TipAppearance2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance2.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridPrecipitacao.TextTipAppearance = TipAppearance2
        '
        'gridPrecipitacao_Sheet1
        '
        Me.gridPrecipitacao_Sheet1.Reset()
        Me.gridPrecipitacao_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridPrecipitacao_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridPrecipitacao_Sheet1.ColumnCount = 2
        Me.gridPrecipitacao_Sheet1.RowCount = 2
        Me.gridPrecipitacao_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridPrecipitacao_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "{per}"
        Me.gridPrecipitacao_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Prec (mm)"
        Me.gridPrecipitacao_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridPrecipitacao_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Sheet1.Columns.Get(0).Label = "{per}"
        Me.gridPrecipitacao_Sheet1.Columns.Get(0).Width = 70.0!
        NumberCellType2.DecimalPlaces = 2
        Me.gridPrecipitacao_Sheet1.Columns.Get(1).CellType = NumberCellType2
        Me.gridPrecipitacao_Sheet1.Columns.Get(1).Label = "Prec (mm)"
        Me.gridPrecipitacao_Sheet1.Columns.Get(1).Width = 106.0!
        Me.gridPrecipitacao_Sheet1.DataAutoCellTypes = False
        Me.gridPrecipitacao_Sheet1.DataAutoHeadings = False
        Me.gridPrecipitacao_Sheet1.DataAutoSizeColumns = False
        Me.gridPrecipitacao_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridPrecipitacao_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Sheet1.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridPrecipitacao_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridPrecipitacao_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Sheet1.RowHeader.Visible = False
        Me.gridPrecipitacao_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Sheet1.SheetCornerStyle.Locked = False
        Me.gridPrecipitacao_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'xptVazaoObservada
        '
        resources.ApplyResources(Me.xptVazaoObservada, "xptVazaoObservada")
        Me.xptVazaoObservada.BackColor = System.Drawing.Color.Transparent
        Me.xptVazaoObservada.Controls.Add(Me.gridVazaoObservada)
        Me.xptVazaoObservada.Name = "xptVazaoObservada"
        Me.xptVazaoObservada.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptVazaoObservada.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptVazaoObservada.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptVazaoObservada.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptVazaoObservada.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown2"), System.Drawing.Bitmap)
        Me.xptVazaoObservada.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight2"), System.Drawing.Bitmap)
        Me.xptVazaoObservada.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp2"), System.Drawing.Bitmap)
        Me.xptVazaoObservada.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight2"), System.Drawing.Bitmap)
        Me.xptVazaoObservada.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptVazaoObservada.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptVazaoObservada.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptVazaoObservada.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptVazaoObservada.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'gridVazaoObservada
        '
        Me.gridVazaoObservada.About = "2.5.2009.2005"
        resources.ApplyResources(Me.gridVazaoObservada, "gridVazaoObservada")
        Me.gridVazaoObservada.AllowUserZoom = False
        Me.gridVazaoObservada.BackColor = System.Drawing.Color.Transparent
        Me.gridVazaoObservada.EditModeReplace = True
        Me.gridVazaoObservada.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridVazaoObservada.Name = "gridVazaoObservada"
        '
        'gridVazaoObservada.Sheets
        '
        Me.gridVazaoObservada.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridVazaoObservada_Sheet1})
        TipAppearance3.BackColor = System.Drawing.SystemColors.Info
        TipAppearance3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance3.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridVazaoObservada.TextTipAppearance = TipAppearance3
        '
        'gridVazaoObservada_Sheet1
        '
        Me.gridVazaoObservada_Sheet1.Reset()
        Me.gridVazaoObservada_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridVazaoObservada_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridVazaoObservada_Sheet1.ColumnCount = 2
        Me.gridVazaoObservada_Sheet1.RowCount = 2
        Me.gridVazaoObservada_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridVazaoObservada_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "{per}"
        Me.gridVazaoObservada_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Q Obs (m3/s)"
        Me.gridVazaoObservada_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridVazaoObservada_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridVazaoObservada_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridVazaoObservada_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridVazaoObservada_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridVazaoObservada_Sheet1.Columns.Get(0).Label = "{per}"
        Me.gridVazaoObservada_Sheet1.Columns.Get(0).Width = 66.0!
        NumberCellType3.DecimalPlaces = 3
        Me.gridVazaoObservada_Sheet1.Columns.Get(1).CellType = NumberCellType3
        Me.gridVazaoObservada_Sheet1.Columns.Get(1).Label = "Q Obs (m3/s)"
        Me.gridVazaoObservada_Sheet1.Columns.Get(1).Width = 107.0!
        Me.gridVazaoObservada_Sheet1.DataAutoCellTypes = False
        Me.gridVazaoObservada_Sheet1.DataAutoHeadings = False
        Me.gridVazaoObservada_Sheet1.DataAutoSizeColumns = False
        Me.gridVazaoObservada_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridVazaoObservada_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridVazaoObservada_Sheet1.DefaultStyle.Locked = False
        Me.gridVazaoObservada_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridVazaoObservada_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridVazaoObservada_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridVazaoObservada_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridVazaoObservada_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridVazaoObservada_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridVazaoObservada_Sheet1.RowHeader.Visible = False
        Me.gridVazaoObservada_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridVazaoObservada_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridVazaoObservada_Sheet1.SheetCornerStyle.Locked = False
        Me.gridVazaoObservada_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridVazaoObservada_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'botCancel
        '
        resources.ApplyResources(Me.botCancel, "botCancel")
        Me.botCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.botCancel.Name = "botCancel"
        Me.botCancel.Values.ExtraText = resources.GetString("botCancel.Values.ExtraText")
        Me.botCancel.Values.Image = My.Resources.Resources.Close
        Me.botCancel.Values.ImageTransparentColor = CType(resources.GetObject("botCancel.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.botCancel.Values.Text = resources.GetString("botCancel.Values.Text")
        '
        'botOk
        '
        resources.ApplyResources(Me.botOk, "botOk")
        Me.botOk.Name = "botOk"
        Me.botOk.Values.ExtraText = resources.GetString("botOk.Values.ExtraText")
        Me.botOk.Values.Image = My.Resources.Resources.Ok
        Me.botOk.Values.ImageTransparentColor = CType(resources.GetObject("botOk.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.botOk.Values.Text = resources.GetString("botOk.Values.Text")
        '
        'lblInicio
        '
        resources.ApplyResources(Me.lblInicio, "lblInicio")
        Me.lblInicio.Name = "lblInicio"
        Me.lblInicio.Values.ExtraText = resources.GetString("lblInicio.Values.ExtraText")
        Me.lblInicio.Values.ImageTransparentColor = CType(resources.GetObject("lblInicio.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.lblInicio.Values.Text = resources.GetString("lblInicio.Values.Text")
        '
        'lblNumeroPeriodos
        '
        resources.ApplyResources(Me.lblNumeroPeriodos, "lblNumeroPeriodos")
        Me.lblNumeroPeriodos.Name = "lblNumeroPeriodos"
        Me.lblNumeroPeriodos.Values.ExtraText = resources.GetString("lblNumeroPeriodos.Values.ExtraText")
        Me.lblNumeroPeriodos.Values.ImageTransparentColor = CType(resources.GetObject("lblNumeroPeriodos.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.lblNumeroPeriodos.Values.Text = resources.GetString("lblNumeroPeriodos.Values.Text")
        '
        'txtNumeroPeriodos
        '
        resources.ApplyResources(Me.txtNumeroPeriodos, "txtNumeroPeriodos")
        Me.txtNumeroPeriodos.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtNumeroPeriodos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNumeroPeriodos.Name = "txtNumeroPeriodos"
        Me.txtNumeroPeriodos.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'xptDataIni
        '
        resources.ApplyResources(Me.xptDataIni, "xptDataIni")
        Me.xptDataIni.BackColor = System.Drawing.Color.Transparent
        Me.xptDataIni.Controls.Add(Me.lblDataInicio)
        Me.xptDataIni.Controls.Add(Me.txtNumeroPeriodos)
        Me.xptDataIni.Controls.Add(Me.lblNumeroPeriodos)
        Me.xptDataIni.Controls.Add(Me.lblInicio)
        Me.xptDataIni.Name = "xptDataIni"
        Me.xptDataIni.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptDataIni.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptDataIni.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptDataIni.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptDataIni.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown3"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight3"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp3"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight3"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptDataIni.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptDataIni.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptDataIni.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptDataIni.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'lblDataInicio
        '
        resources.ApplyResources(Me.lblDataInicio, "lblDataInicio")
        Me.lblDataInicio.Name = "lblDataInicio"
        Me.lblDataInicio.Values.ExtraText = resources.GetString("lblDataInicio.Values.ExtraText")
        Me.lblDataInicio.Values.ImageTransparentColor = CType(resources.GetObject("lblDataInicio.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.lblDataInicio.Values.Text = resources.GetString("lblDataInicio.Values.Text")
        '
        'frmDados
        '
        Me.AcceptButton = Me.botOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.botCancel
        Me.Controls.Add(Me.botOk)
        Me.Controls.Add(Me.botCancel)
        Me.Controls.Add(Me.xptDataIni)
        Me.Controls.Add(Me.xptVazaoObservada)
        Me.Controls.Add(Me.xptPrecipitacao)
        Me.Controls.Add(Me.xptEvaporacao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDados"
        Me.ShowInTaskbar = False
        Me.xptEvaporacao.ResumeLayout(False)
        CType(Me.gridEvaporacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridEvaporacao_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xptPrecipitacao.ResumeLayout(False)
        CType(Me.gridPrecipitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPrecipitacao_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xptVazaoObservada.ResumeLayout(False)
        CType(Me.gridVazaoObservada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridVazaoObservada_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xptDataIni.ResumeLayout(False)
        Me.xptDataIni.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xptEvaporacao As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents xptPrecipitacao As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents xptVazaoObservada As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents botCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents botOk As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gridEvaporacao As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridEvaporacao_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents gridPrecipitacao As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridPrecipitacao_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents gridVazaoObservada As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridVazaoObservada_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents lblInicio As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblNumeroPeriodos As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtNumeroPeriodos As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents xptDataIni As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents lblDataInicio As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
